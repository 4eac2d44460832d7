Public Class GameTests
    ''' <summary>
    ''' Loads the sample teams on TeamSelect through SELECT VISITOR and SELECT HOME, picks the
    ''' rules, turns sound off and presses ADVANCE.
    ''' </summary>
    Private Function StartGame(clock As String) As Gamecenter
        Dim ts As New TeamSelect()
        ts.Show()
        Ui.ChooseFile(Path.Combine(Ui.TeamsFolder, "Gulls.pelnorix"))
        ts.Button1.PerformClick()
        Ui.ChooseFile(Path.Combine(Ui.TeamsFolder, "Foxes.pelnorix"))
        ts.Button2.PerformClick()
        ts.formattype.SelectedIndex = 0
        ts.periodclocktype.SelectedItem = clock
        ts.shotclocktype.SelectedIndex = 1
        ts.foulouttype.SelectedIndex = 1
        ts.technicalfoultype.SelectedIndex = 0
        ts.TimeoutSituation.SelectedIndex = 0
        ts.soundbutton.Text = "SOUND OFF"
        ts.Advance.PerformClick()
        Assert.True(ts.IsDisposed)
        Return BrivoRix.My.MyProject.Forms.Gamecenter
    End Function

    ''' <summary>Clicks ROLL until done says so (or the game ends) and returns the clicks made.</summary>
    Private Function RollUntil(gc As Gamecenter, done As Func(Of Boolean)) As Integer
        Dim n As Integer = 0
        While gc.ROLLBUTTON.Enabled AndAlso Not done()
            gc.ROLLBUTTON.PerformClick()
            n += 1
            Assert.True(n < 5000, "the game does not end")
        End While
        Return n
    End Function

    Private Function Sum(grid As DataGridView, col As Integer) As Integer
        Return Enumerable.Range(0, 12).Sum(Function(r) CInt(grid(col, r).Value))
    End Function
    ''' <summary>
    ''' The sums of both teams' stats columns REB, AST, STL, BLK, TO, PF and PTS (0 to 6), then
    ''' FGA and FTA (7, 8).
    ''' </summary>
    Private Function Box(gc As Gamecenter) As Integer()
        Dim m = Enumerable.Range(4, 7).Select(Function(c) Sum(gc.Visitorstats, c) + Sum(gc.Homestats, c)).ToList()
        m.Add(BrivoRix.Module1.vFGA.Sum() + BrivoRix.Module1.hFGA.Sum())
        m.Add(BrivoRix.Module1.vFTA.Sum() + BrivoRix.Module1.hFTA.Sum())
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
                          If before IsNot Nothing AndAlso gc.pxp.Text.Contains(text) Then Return True
                          before = Box(gc)
                          vb = gc.vballboard.Visible
                          Return False
                      End Function)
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
                       gc.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Sub RollPlaysAWholeGameAndTheBoxScoresAddUp()
        Play("12:00", Sub(gc)
                          Assert.Equal(720, BrivoRix.Module1.time)
                          RollUntil(gc, Function() False)
                          Assert.False(gc.ROLLBUTTON.Enabled)
                          Assert.True(BrivoRix.Module1.quarter >= 4)
                          Assert.NotEqual(BrivoRix.Module1.vscore, BrivoRix.Module1.hscore)
                          Assert.Equal(BrivoRix.Module1.vscore, BrivoRix.Module1.vpoints.Sum())
                          Assert.Equal(BrivoRix.Module1.hscore, BrivoRix.Module1.hpoints.Sum())
                          Assert.Equal(BrivoRix.Module1.vscore, Sum(gc.Visitorstats, 10))
                          Assert.Equal(CStr(BrivoRix.Module1.hscore), gc.hscoreboard.Text)
                          For r = 0 To 11
                              Assert.True(BrivoRix.Module1.vFGM(r) <= BrivoRix.Module1.vFGA(r) And BrivoRix.Module1.hFGM(r) <= BrivoRix.Module1.hFGA(r))
                          Next
                          Assert.True(gc.pxpbox.Lines.Last().Contains("FINAL: The "))
                          Assert.Equal(CStr(BrivoRix.Module1.vscore), BrivoRix.Module1.vTOTALscoreFINAL)
                          For Each t As String In {"tip", "rebound", "GOOD", "end of period 3", "Period 4 begins"}
                              Assert.True(gc.pxpbox.Text.Contains(t), t)
                          Next
                          gc.Close()
                          gc = StartGame("05:00")
                          Assert.Equal(0, BrivoRix.Module1.vscore + BrivoRix.Module1.hscore + Box(gc).Sum() + BrivoRix.Module1.vQ1score)
                          Assert.True(gc.ROLLBUTTON.Enabled)
                          Assert.Equal(1, BrivoRix.Module1.quarter)
                          Assert.Equal("", gc.pxpbox.Text)
                      End Sub)
    End Sub

    <Fact>
    Sub AStealCreditsStealAndTurnoverAndGivesTheStealerTheBall()
        Play("12:00", Sub(gc)
                          Dim visball As Boolean
                          Dim before = RollTo(gc, "steals the ball", visball)
                          Dim after = Box(gc)
                          Assert.Equal({before(2) + 1, before(4) + 1}, {after(2), after(4)})
                          Assert.NotEqual(visball, gc.vballboard.Visible)
                          Assert.StartsWith(BrivoRix.Module1.ballhandler & " steals", gc.pxp.Text)
                      End Sub)
    End Sub

    <Fact>
    Sub ABlockIsCreditedAndTheShotIsAMissedAttemptThatIsRebounded()
        Play("12:00", Sub(gc)
                          Dim before = RollTo(gc, "BLOCKED")
                          Assert.Equal(before(3) + 1, Box(gc)(3))
                          gc.ROLLBUTTON.PerformClick()
                          Dim after = Box(gc)
                          Assert.Equal({before(0) + 1, before(6), before(7) + 1}, {after(0), after(6), after(7)})
                          Assert.True(gc.pxp.Text.Contains("rebound"))
                      End Sub)
    End Sub

    <Fact>
    Sub AFoulSendsTheFouledPlayerToTheLineOneFreeThrowAClick()
        Play("12:00", Sub(gc)
                          Dim before = RollTo(gc, "free throw number 1")
                          Dim lines = gc.pxpbox.Lines
                          Assert.True(lines(lines.Length - 2).Contains("foul") Or lines(lines.Length - 2).Contains("hacked"))
                          Dim after = Box(gc)
                          Assert.Equal(before(8) + 1, after(8))
                          Assert.Equal(before(6) + If(gc.pxp.Text.Contains("makes"), 1, 0), after(6))
                          Assert.True(after(5) > 0)
                          ' An and-one is a single shot; the other fouls give two or three.
                          Dim and1 = lines(lines.Length - 2).Contains("-point play")
                          gc.ROLLBUTTON.PerformClick()
                          Assert.Equal(Not and1, gc.pxp.Text.Contains("free throw number 2"))
                          Assert.Equal(before(8) + If(and1, 1, 2), Box(gc)(8))
                      End Sub)
    End Sub

    <Fact>
    Sub AReboundGoesToThePlayerNamedWhoThenHasTheBall()
        Play("12:00", Sub(gc)
                          RollTo(gc, "rebound")
                          Dim team = If(gc.vballboard.Visible, gc.Visitorteam, gc.Hometeam)
                          Dim stats = If(gc.vballboard.Visible, gc.Visitorstats, gc.Homestats)
                          Dim r = Enumerable.Range(0, 12).Single(Function(i) CStr(team(1, i).Value) = BrivoRix.Module1.ballhandler)
                          Assert.True(gc.pxp.Text.Contains(BrivoRix.Module1.ballhandler))
                          Assert.Equal(1, CInt(stats(4, r).Value))
                          Assert.Equal(1, Box(gc)(0))
                      End Sub)
    End Sub

    <Fact>
    Sub ThePeriodEndsAtTheBuzzerAndTheNextStartsWithTheTipLoser()
        Play("05:00", Sub(gc)
                          RollTo(gc, "end of period 1")
                          Assert.Equal(BrivoRix.Module1.vscore + BrivoRix.Module1.hscore, BrivoRix.Module1.vQ1score + BrivoRix.Module1.hQ1score)
                          gc.ROLLBUTTON.PerformClick()
                          Assert.Equal({"2", "05:00", "0", "", "0", ""}, {gc.quarterboard.Text, gc.Clock.Text, gc.vfoulsboard.Text, gc.vbonusboard.Text, gc.hfoulsboard.Text, gc.hbonusboard.Text})
                          Assert.NotEqual(BrivoRix.Module1.vtipwin, gc.vballboard.Visible)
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
                          Dim q = 0, t = 0
                          RollUntil(gc, Function()
                                            If BrivoRix.Module1.quarter = q Then Assert.True(BrivoRix.Module1.time <= t, "the clock rose from " & t & " to " & BrivoRix.Module1.time)
                                            If Not (BrivoRix.Module1.Tipstart Or BrivoRix.Module1.shotresult Or BrivoRix.Module1.startnewperiod Or BrivoRix.Module1.firstof2FT Or BrivoRix.Module1.secondof2FT Or BrivoRix.Module1.firstof3FT Or BrivoRix.Module1.secondof3FT Or BrivoRix.Module1.and1shot) _
                                                And BrivoRix.Module1.time > 1 Then BrivoRix.Module1.time = 1
                                            q = BrivoRix.Module1.quarter
                                            t = BrivoRix.Module1.time
                                            Return False
                                        End Function)
                          Dim buzzers = gc.pxpbox.Lines.Where(Function(l) l.Contains("end of period") Or l.Contains("FINAL")).ToArray()
                          Assert.True(buzzers.Length >= 4)
                          For Each l In buzzers
                              Assert.True(l.Contains(") 00:00 "), l)
                          Next
                      End Sub)
    End Sub

    <Fact>
    Sub ATieAfterRegulationGoesToOvertimeWithANewTip()
        Play("05:00", Sub(gc)
                          RollTo(gc, "Period 4 begins")
                          RollUntil(gc, Function() BrivoRix.Module1.time <= 0 AndAlso Not BrivoRix.Module1.shotresult AndAlso Not (BrivoRix.Module1.firstof2FT Or BrivoRix.Module1.secondof2FT Or BrivoRix.Module1.firstof3FT Or BrivoRix.Module1.secondof3FT Or BrivoRix.Module1.and1shot))
                          ' The game is levelled through the form's own score, on its top scorer.
                          Dim diff = BrivoRix.Module1.hscore - BrivoRix.Module1.vscore
                          BrivoRix.Module1.vscore += diff
                          BrivoRix.Module1.vpoints(0) += diff
                          Dim tied = BrivoRix.Module1.hscore
                          gc.ROLLBUTTON.PerformClick()
                          Assert.True(gc.pxp.Text.Contains("overtime"))
                          gc.ROLLBUTTON.PerformClick()
                          Assert.Equal({"OT", "05:00"}, {gc.quarterboard.Text, gc.Clock.Text})
                          gc.ROLLBUTTON.PerformClick()
                          Assert.True(gc.pxp.Text.Contains("go up for the tip"))
                          RollUntil(gc, Function() False)
                          Assert.NotEqual(BrivoRix.Module1.vscore, BrivoRix.Module1.hscore)
                          Assert.Equal({BrivoRix.Module1.vscore - tied, BrivoRix.Module1.hscore - tied}, {BrivoRix.Module1.vQOTscore, BrivoRix.Module1.hQOTscore})
                          Assert.Equal(CStr(BrivoRix.Module1.vQOTscore), BrivoRix.Module1.vQOTscoreFINAL)
                      End Sub)
    End Sub
End Class
