''' <summary>
''' Drives whole games of the simulator through its screens and checks the box score, the
''' play-by-play and the shared GameState after ROLL clicks. StartGame fills the team-select screen
''' and returns the game screen. Play wraps each test body so that the game screen is closed
''' afterwards. RollUntil and RollTo advance the game one click at a time, and Box sums the stats
''' grids and the attempt arrays into one array whose indices the tests compare before and after a
''' click. The three-point tests swap GameState.Dice for LoadedDice so that PlayBand can fix the
''' outcome and shot rolls of one possession.
''' </summary>
Public Class GameTests
    ''' <summary>
    ''' Loads the sample teams on TeamSelect through SELECT VISITOR and SELECT HOME, picks the
    ''' rules, turns sound off and presses ADVANCE.
    ''' </summary>
    Private Function StartGame(clock As String) As Gamecenter
        Dim ts As New TeamSelect()
        ts.Show()
        Ui.ChooseFile(Path.Combine(Ui.TeamsFolder, "Gulls.pelnorix"))
        ts.selectvisitorbutton.PerformClick()
        Ui.ChooseFile(Path.Combine(Ui.TeamsFolder, "Foxes.pelnorix"))
        ts.selecthomebutton.PerformClick()
        ts.formattype.SelectedIndex = 0
        ' The clock is chosen by its item text, so the caller must pass exactly one of the list's
        ' items, such as "12:00" or "05:00".
        ts.periodclocktype.SelectedItem = clock
        ts.shotclocktype.SelectedIndex = 1
        ts.foulouttype.SelectedIndex = 1
        ts.technicalfoultype.SelectedIndex = 0
        ts.TimeoutSituation.SelectedIndex = 0
        ' The caption is set directly rather than toggled by a click, so the result does not
        ' depend on the state the button starts in.
        ts.soundbutton.Text = "SOUND OFF"
        ts.Advance.PerformClick()
        ' ADVANCE must dispose the team-select screen; the game screen is then reached through its
        ' My.Forms default instance.
        Assert.True(ts.IsDisposed)
        Return BrivoRix.My.MyProject.Forms.Gamecenter
    End Function

    ''' <summary>Clicks ROLL until done says so (or the game ends) and returns the clicks made.</summary>
    Private Function RollUntil(gc As Gamecenter, done As Func(Of Boolean)) As Integer
        Dim n As Integer = 0
        ' Enabled is tested first and AndAlso short-circuits, so done is not called once ROLL is
        ' disabled at the end of the game.
        While gc.ROLLBUTTON.Enabled AndAlso Not done()
            gc.ROLLBUTTON.PerformClick()
            n += 1
            ' The cap of 5000 clicks turns a game that never disables ROLL into a failure instead
            ' of an endless loop.
            Assert.True(n < 5000, "the game does not end")
        End While
        Return n
    End Function

    Private Function Sum(grid As DataGridView, col As Integer) As Integer
        ' Rows 0 to 11 are read, so each grid must have at least 12 rows.
        Return Enumerable.Range(0, 12).Sum(Function(r) CInt(grid(col, r).Value))
    End Function
    ''' <summary>
    ''' The sums of both teams' stats columns REB, AST, STL, BLK, TO, PF and PTS (0 to 6), then
    ''' FGA and FTA (7, 8).
    ''' </summary>
    Private Function Box(gc As Gamecenter) As Integer()
        ' Range(4, 7) yields columns 4 to 10, so index 0 is column 4 (REB) and index 6 is column
        ' 10 (PTS); each entry adds the visitor and home sums of one column.
        Dim m = Enumerable.Range(4, 7).Select(Function(c) Sum(gc.Visitorstats, c) + Sum(gc.Homestats, c)).ToList()
        ' The attempts come from the GameState arrays rather than a grid column; they become index
        ' 7 (FGA) and index 8 (FTA), both teams combined.
        m.Add(BrivoRix.GameState.vFGA.Sum() + BrivoRix.GameState.hFGA.Sum())
        m.Add(BrivoRix.GameState.vFTA.Sum() + BrivoRix.GameState.hFTA.Sum())
        Return m.ToArray()
    End Function

    ''' <summary>
    ''' Rolls until ROLL shows text; returns the sums before that click, and in visball who had
    ''' the ball then.
    ''' </summary>
    Private Function RollTo(gc As Gamecenter, text As String, Optional ByRef visball As Boolean = False) As Integer()
        Dim before As Integer() = Nothing
        Dim vb As Boolean
        RollUntil(gc, Function()
                          ' before is still Nothing on the first call, so the text must appear
                          ' after at least one click made here; text already showing does not end
                          ' the roll at once.
                          If before IsNot Nothing AndAlso gc.pxp.Text.Contains(text) Then Return True
                          ' The sums and the possession are saved before every click, so when the
                          ' text shows up they describe the state just before the click that
                          ' produced it.
                          before = Box(gc)
                          vb = gc.vballboard.Visible
                          Return False
                      End Function)
        ' If ROLL was disabled first, the loop stops without the text and this assertion fails
        ' with the text as its message.
        Assert.True(gc.pxp.Text.Contains(text), text)
        visball = vb
        Return before
    End Function

    Private Sub Play(clock As String, body As Action(Of Gamecenter))
        Ui.Run(Sub()
                   Dim gc = StartGame(clock)
                   Try
                       body(gc)
                   Finally
                       ' The game screen is closed even when body throws, so a failed assertion
                       ' does not leave it open for the next test.
                       gc.Close()
                   End Try
               End Sub)
    End Sub

    ''' <summary>Hands out the rolls queued in it first, then random ones.</summary>
    Private Class LoadedDice
        Inherits Random
        Public ReadOnly Rolls As New Queue(Of Integer)
        Public Overrides Function [Next](minValue As Integer, maxValue As Integer) As Integer
            ' Queued values are returned as they are, without being checked against minValue and
            ' maxValue; only this two-argument overload is replaced.
            If Rolls.Count > 0 Then Return Rolls.Dequeue()
            Return MyBase.Next(minValue, maxValue)
        End Function
    End Class

    ''' <summary>
    ''' The three-point plays with a clock that calls each: 3-point, Quick 3 and Slow Three, the
    ''' hurried three of a 3-point offence with 10 seconds left, and Last Shot 3.
    ''' </summary>
    Private ReadOnly ThreePlays As (play As String, secs As Integer)() = {("3-point Offense (:15)", 100), ("Quick 3 Offense (:10)", 100), ("Slow Three (:20)", 100), ("3-point Offense (:15)", 10), ("Last Shot 3", 20)}

    ''' <summary>Runs body in a new 12:00 game for each three-point play, with the dice loaded.</summary>
    Private Sub ForEachThreePlay(body As Action(Of Gamecenter, LoadedDice, String, Integer))
        Dim dice As New LoadedDice()
        ' GameState.Dice is shared, so the loaded dice serve every roll of the games that follow.
        BrivoRix.GameState.Dice = dice
        Try
            ' One dice object serves all five plays; each PlayBand call queues two rolls.
            For Each p In ThreePlays
                Play("12:00", Sub(gc) body(gc, dice, p.play, p.secs))
            Next
        Finally
            ' Finally puts an ordinary Random back even after a failed assertion, so later tests
            ' get no leftover queued rolls.
            BrivoRix.GameState.Dice = New Random()
        End Try
    End Sub

    ''' <summary>
    ''' Rolls to the start of a possession and plays it with this offence on both sides, this many
    ''' seconds left, and band and shot as the outcome roll and the shot roll. Returns whether the
    ''' visitors had the ball.
    ''' </summary>
    Private Function PlayBand(gc As Gamecenter, dice As LoadedDice, play As String, secs As Integer, band As Integer, shot As Integer) As Boolean
        Do
            ' The condition marks a fresh possession: the clock is running, and no tip, shot
            ' result, new period, free throw or and-one is pending.
            RollUntil(gc, Function() BrivoRix.GameState.time > 0 And Not (BrivoRix.GameState.Tipstart Or BrivoRix.GameState.shotresult Or BrivoRix.GameState.startnewperiod Or BrivoRix.GameState.firstof2FT Or BrivoRix.GameState.secondof2FT Or BrivoRix.GameState.firstof3FT Or BrivoRix.GameState.secondof3FT Or BrivoRix.GameState.and1shot))
            Assert.True(gc.ROLLBUTTON.Enabled, "the game ended")
            ' Only the visitor list is checked; the home side is given the same play below.
            If gc.voffense.Items.Contains(play) Then Exit Do
            ' A possession that starts with 24 seconds or less offers the last-shot plays.
            BrivoRix.GameState.time = 24
            gc.ROLLBUTTON.PerformClick()
        Loop
        ' The clock is set once the possession has started, so secs decides the time the play
        ' sees; 10 gives the hurried 3-point Offense case.
        BrivoRix.GameState.time = secs
        gc.voffense.SelectedItem = play
        gc.hoffense.SelectedItem = play
        ' Index 0 is chosen for both defences, so the offence, the clock and the two queued rolls
        ' are the only inputs that vary.
        gc.Vdefense.SelectedIndex = 0
        gc.hdefense.SelectedIndex = 0
        ' The first queued roll is taken as the outcome band and the second as the shot roll.
        dice.Rolls.Enqueue(band)
        dice.Rolls.Enqueue(shot)
        ' This is read before the click because the ball may change hands when the possession
        ' resolves.
        Dim vis = gc.vballboard.Visible
        gc.ROLLBUTTON.PerformClick()
        Return vis
    End Function

    <Fact>
    Sub RollPlaysAWholeGameAndTheBoxScoresAddUp()
        Play("12:00", Sub(gc)
                          ' 720 is 12 minutes in seconds, the value the 12:00 clock choice puts in
                          ' GameState.time.
                          Assert.Equal(720, BrivoRix.GameState.time)
                          ' A condition that is always False makes RollUntil run until ROLL is
                          ' disabled at the end of the game.
                          RollUntil(gc, Function() False)
                          Assert.False(gc.ROLLBUTTON.Enabled)
                          ' At least 4, since a tie after the fourth period adds overtime.
                          Assert.True(BrivoRix.GameState.quarter >= 4)
                          Assert.NotEqual(BrivoRix.GameState.vscore, BrivoRix.GameState.hscore)
                          Assert.Equal(BrivoRix.GameState.vscore, BrivoRix.GameState.vpoints.Sum())
                          Assert.Equal(BrivoRix.GameState.hscore, BrivoRix.GameState.hpoints.Sum())
                          ' Column 10 is PTS, so the visitors' points column must add up to their
                          ' score.
                          Assert.Equal(BrivoRix.GameState.vscore, Sum(gc.Visitorstats, 10))
                          Assert.Equal(CStr(BrivoRix.GameState.hscore), gc.hscoreboard.Text)
                          For r = 0 To 11
                              ' Each of the 12 rows must have field goals made not exceeding
                              ' attempts, for both teams.
                              Assert.True(BrivoRix.GameState.vFGM(r) <= BrivoRix.GameState.vFGA(r) And BrivoRix.GameState.hFGM(r) <= BrivoRix.GameState.hFGA(r))
                          Next
                          Assert.True(gc.pxpbox.Lines.Last().Contains("FINAL: The "))
                          ' The final-score field is a string, so the score is compared as text.
                          Assert.Equal(CStr(BrivoRix.GameState.vscore), BrivoRix.GameState.vTOTALscoreFINAL)
                          For Each t As String In {"tip", "rebound", "GOOD", "end of period 3", "Period 4 begins"}
                              Assert.True(gc.pxpbox.Text.Contains(t), t)
                          Next
                          ' A second game is started after the first is closed, to check that the
                          ' shared state starts again from zero.
                          gc.Close()
                          gc = StartGame("05:00")
                          ' One sum covers both scores, all box-score sums, the FGA and FTA totals
                          ' and the visitors' first-quarter score, all expected to be 0 in the new
                          ' game.
                          Assert.Equal(0, BrivoRix.GameState.vscore + BrivoRix.GameState.hscore + Box(gc).Sum() + BrivoRix.GameState.vQ1score)
                          Assert.True(gc.ROLLBUTTON.Enabled)
                          Assert.Equal(1, BrivoRix.GameState.quarter)
                          Assert.Equal("", gc.pxpbox.Text)
                      End Sub)
    End Sub

    <Fact>
    Sub AStealCreditsStealAndTurnoverAndGivesTheStealerTheBall()
        Play("12:00", Sub(gc)
                          Dim visball As Boolean
                          ' visball receives who had the ball just before the stealing click.
                          Dim before = RollTo(gc, "steals the ball", visball)
                          Dim after = Box(gc)
                          ' Index 2 is STL and index 4 is TO; the click adds one of each across
                          ' both teams.
                          Assert.Equal({before(2) + 1, before(4) + 1}, {after(2), after(4)})
                          Assert.NotEqual(visball, gc.vballboard.Visible)
                          ' ballhandler is now the stealer, and the play-by-play line starts with
                          ' that name.
                          Assert.StartsWith(BrivoRix.GameState.ballhandler & " steals", gc.pxp.Text)
                      End Sub)
    End Sub

    <Fact>
    Sub ABlockIsCreditedAndTheShotIsAMissedAttemptThatIsRebounded()
        Play("12:00", Sub(gc)
                          Dim before = RollTo(gc, "BLOCKED")
                          ' Index 3 is BLK, credited on the same click that shows BLOCKED.
                          Assert.Equal(before(3) + 1, Box(gc)(3))
                          gc.ROLLBUTTON.PerformClick()
                          Dim after = Box(gc)
                          ' Compared with the sums before the block, there is one more rebound
                          ' (0), no new points (6) and one more field-goal attempt (7).
                          Assert.Equal({before(0) + 1, before(6), before(7) + 1}, {after(0), after(6), after(7)})
                          Assert.True(gc.pxp.Text.Contains("rebound"))
                      End Sub)
    End Sub

    <Fact>
    Sub AFoulSendsTheFouledPlayerToTheLineOneFreeThrowAClick()
        Play("12:00", Sub(gc)
                          Dim before = RollTo(gc, "free throw number 1")
                          ' The second-to-last play-by-play line is read as the foul that led to
                          ' the free throw.
                          Dim lines = gc.pxpbox.Lines
                          Assert.True(lines(lines.Length - 2).Contains("foul") Or lines(lines.Length - 2).Contains("hacked"))
                          Dim after = Box(gc)
                          ' Index 8 is FTA, one higher after the first free throw; PTS (6) rises
                          ' only when the line says makes.
                          Assert.Equal(before(8) + 1, after(8))
                          Assert.Equal(before(6) + If(gc.pxp.Text.Contains("makes"), 1, 0), after(6))
                          ' Index 5 is PF, so at least one personal foul must be recorded.
                          Assert.True(after(5) > 0)
                          ' An and-one is a single shot; the other fouls give two or three.
                          Dim and1 = lines(lines.Length - 2).Contains("-point play")
                          gc.ROLLBUTTON.PerformClick()
                          ' After one more click, a second free throw is announced only when the
                          ' foul was not an and-one.
                          Assert.Equal(Not and1, gc.pxp.Text.Contains("free throw number 2"))
                          ' Example: before(8) = 4 gives 5 for an and-one and 6 otherwise.
                          Assert.Equal(before(8) + If(and1, 1, 2), Box(gc)(8))
                      End Sub)
    End Sub

    <Fact>
    Sub AReboundGoesToThePlayerNamedWhoThenHasTheBall()
        Play("12:00", Sub(gc)
                          RollTo(gc, "rebound")
                          ' The team that has the ball after the rebound is the rebounder's team,
                          ' so its grids are searched.
                          Dim team = If(gc.vballboard.Visible, gc.Visitorteam, gc.Hometeam)
                          Dim stats = If(gc.vballboard.Visible, gc.Visitorstats, gc.Homestats)
                          ' Column 1 holds the player names; Single fails if no player, or more
                          ' than one, has the ball handler's name.
                          Dim r = Enumerable.Range(0, 12).Single(Function(i) CStr(team(1, i).Value) = BrivoRix.GameState.ballhandler)
                          Assert.True(gc.pxp.Text.Contains(BrivoRix.GameState.ballhandler))
                          ' Column 4 is REB; RollTo stops at the game's first rebound line, so the
                          ' player and both teams together each have exactly 1.
                          Assert.Equal(1, CInt(stats(4, r).Value))
                          Assert.Equal(1, Box(gc)(0))
                      End Sub)
    End Sub

    <Fact>
    Sub ThePeriodEndsAtTheBuzzerAndTheNextStartsWithTheTipLoser()
        Play("05:00", Sub(gc)
                          RollTo(gc, "end of period 1")
                          ' At the end of period 1, the running scores must equal the
                          ' first-quarter scores.
                          Assert.Equal(BrivoRix.GameState.vscore + BrivoRix.GameState.hscore, BrivoRix.GameState.vQ1score + BrivoRix.GameState.hQ1score)
                          gc.ROLLBUTTON.PerformClick()
                          ' The next click starts period 2 with the clock back at 05:00, team
                          ' fouls at 0 and both bonus boards blank.
                          Assert.Equal({"2", "05:00", "0", "", "0", ""}, {gc.quarterboard.Text, gc.Clock.Text, gc.vfoulsboard.Text, gc.vbonusboard.Text, gc.hfoulsboard.Text, gc.hbonusboard.Text})
                          ' The team that lost the opening tip starts period 2 with the ball.
                          Assert.NotEqual(BrivoRix.GameState.vtipwin, gc.vballboard.Visible)
                          Assert.True(gc.pxp.Text.StartsWith("Period 2 begins"))
                      End Sub)
    End Sub

    ''' <summary>
    ''' Every possession starts at 0:01, as after an intentional foul at 0:03: the hurried plays that
    ''' leave 2 or 3 seconds must not wind the clock back up, and each period still ends at 0:00.
    ''' </summary>
    <Fact>
    Sub APlayNeverLeavesMoreTimeThanThePossessionStartedWith()
        Play("05:00", Sub(gc)
                          ' q and t hold the quarter and the clock seen at the previous check; q =
                          ' 0 means the first check compares nothing.
                          Dim q = 0, t = 0
                          RollUntil(gc, Function()
                                            ' The comparison is made only within one quarter,
                                            ' since a new period resets the clock upward.
                                            If BrivoRix.GameState.quarter = q Then Assert.True(BrivoRix.GameState.time <= t, "the clock rose from " & t & " to " & BrivoRix.GameState.time)
                                            ' Example: a possession found at 0:45 is cut to 1
                                            ' second; a play that then leaves 2 seconds makes time
                                            ' 2 > t = 1, and the check above fails on the next
                                            ' call.
                                            If Not (BrivoRix.GameState.Tipstart Or BrivoRix.GameState.shotresult Or BrivoRix.GameState.startnewperiod Or BrivoRix.GameState.firstof2FT Or BrivoRix.GameState.secondof2FT Or BrivoRix.GameState.firstof3FT Or BrivoRix.GameState.secondof3FT Or BrivoRix.GameState.and1shot) _
                                                And BrivoRix.GameState.time > 1 Then BrivoRix.GameState.time = 1
                                            q = BrivoRix.GameState.quarter
                                            t = BrivoRix.GameState.time
                                            Return False
                                        End Function)
                          ' The buzzer lines are the end-of-period lines and the FINAL line, so
                          ' there are at least four of them.
                          Dim buzzers = gc.pxpbox.Lines.Where(Function(l) l.Contains("end of period") Or l.Contains("FINAL")).ToArray()
                          Assert.True(buzzers.Length >= 4)
                          For Each l In buzzers
                              ' Each buzzer line must show the clock at 00:00 right after a
                              ' closing parenthesis.
                              Assert.True(l.Contains(") 00:00 "), l)
                          Next
                      End Sub)
    End Sub

    <Fact>
    Sub ATieAfterRegulationGoesToOvertimeWithANewTip()
        Play("05:00", Sub(gc)
                          RollTo(gc, "Period 4 begins")
                          ' This stops at the period-4 buzzer with no shot result or free throw
                          ' pending, before the click that ends regulation.
                          RollUntil(gc, Function() BrivoRix.GameState.time <= 0 AndAlso Not BrivoRix.GameState.shotresult AndAlso Not (BrivoRix.GameState.firstof2FT Or BrivoRix.GameState.secondof2FT Or BrivoRix.GameState.firstof3FT Or BrivoRix.GameState.secondof3FT Or BrivoRix.GameState.and1shot))
                          ' The game is levelled through the form's own score, on its top scorer.
                          Dim diff = BrivoRix.GameState.hscore - BrivoRix.GameState.vscore
                          ' diff can be negative; for example, home 98 and visitors 95 give diff
                          ' 3, so vscore becomes 98.
                          BrivoRix.GameState.vscore += diff
                          ' vpoints(0) gets the same diff, so vscore still equals vpoints.Sum(),
                          ' as the whole-game test requires.
                          BrivoRix.GameState.vpoints(0) += diff
                          Dim tied = BrivoRix.GameState.hscore
                          ' Three clicks follow: the overtime message, then the OT period with a
                          ' 05:00 clock, then the new tip.
                          gc.ROLLBUTTON.PerformClick()
                          Assert.True(gc.pxp.Text.Contains("overtime"))
                          gc.ROLLBUTTON.PerformClick()
                          Assert.Equal({"OT", "05:00"}, {gc.quarterboard.Text, gc.Clock.Text})
                          gc.ROLLBUTTON.PerformClick()
                          Assert.True(gc.pxp.Text.Contains("go up for the tip"))
                          RollUntil(gc, Function() False)
                          Assert.NotEqual(BrivoRix.GameState.vscore, BrivoRix.GameState.hscore)
                          ' The overtime scores are what each team added after the tie; a final of
                          ' 107 to 104 from 98 each gives 9 and 6.
                          Assert.Equal({BrivoRix.GameState.vscore - tied, BrivoRix.GameState.hscore - tied}, {BrivoRix.GameState.vQOTscore, BrivoRix.GameState.hQOTscore})
                          Assert.Equal(CStr(BrivoRix.GameState.vQOTscore), BrivoRix.GameState.vQOTscoreFINAL)
                      End Sub)
    End Sub

    ''' <summary>
    ''' The open threes (outcome 60-61, the point guard's 62 and the shooting guard's 63) of each
    ''' three-point play fall on the shooter's chance: a shot roll of 100 misses.
    ''' </summary>
    <Fact>
    Sub AnOpenThreeMissesWhenTheShotRollIsAboveTheShootersChance()
        ForEachThreePlay(Sub(gc, dice, play, secs)
                             ' Outcome rolls 60, 62 and 63 give the open three, the point guard's
                             ' three and the shooting guard's three.
                             For Each band In {60, 62, 63}
                                 PlayBand(gc, dice, play, secs, band, 100)
                                 Dim score = BrivoRix.GameState.vscore + BrivoRix.GameState.hscore
                                 ' The shot's result comes on the next click, so the combined
                                 ' score taken after the possession click must be unchanged after
                                 ' it.
                                 gc.ROLLBUTTON.PerformClick()
                                 Assert.True(score = BrivoRix.GameState.vscore + BrivoRix.GameState.hscore, play & ", " & band & ": " & gc.pxp.Text)
                             Next
                         End Sub)
    End Sub

    ''' <summary>
    ''' The long two (outcome 38) of each three-point play goes to the player on the floor with the
    ''' best three-point rating (history column 1).
    ''' </summary>
    <Fact>
    Sub TheLongTwoGoesToTheBestThreePointShooterOnTheFloor()
        ForEachThreePlay(Sub(gc, dice, play, secs)
                             Dim vis = PlayBand(gc, dice, play, secs, 38, 100)
                             Dim team = If(vis, gc.Visitorteam, gc.Hometeam)
                             Dim hist = If(vis, gc.vhistory, gc.hhistory)
                             ' Rows with a non-empty column 3 are the players on the floor;
                             ' OrderByDescending is stable, so among equal ratings in history
                             ' column 1 the lowest row wins.
                             Dim best = Enumerable.Range(0, 12).Where(Function(r) CStr(team(3, r).Value) <> "").OrderByDescending(Function(r) CDec(hist(1, r).Value)).First()
                             ' Column 1 holds the name, which is compared with GameState.shooter
                             ' after the possession click.
                             Assert.True(CStr(team(1, best).Value) = BrivoRix.GameState.shooter, play & ": " & gc.pxp.Text)
                         End Sub)
    End Sub
End Class
