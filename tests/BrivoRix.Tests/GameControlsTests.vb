''' <summary>
''' Drives a game screen end to end. Started fills the team-select form with two sample teams and
''' fixed options, clicks ADVANCE, and takes the default Gamecenter instance. The tests then click
''' that form's controls and check both the form and the shared GameState values. The shared helpers
''' roll until a condition holds, raise a grid double-click, and parse the stat box and the
''' play-by-play text. GameState and the saved settings outlive each form, so scores are read there
''' and one test starts a second game to see options carried over.
''' </summary>
Public Class GameControlsTests
    ''' <summary>
    ''' Starts a game as GameTests does: the sample teams loaded through SELECT VISITOR and SELECT
    ''' HOME, 5-minute quarters, sound off, ADVANCE.
    ''' </summary>
    Private Function Started(Optional clear As Boolean = True) As Gamecenter
        Dim t As New TeamSelect()
        t.Show()
        Ui.ChooseFile(Path.Combine(Ui.TeamsFolder, "Gulls.pelnorix"))
        t.selectvisitorbutton.PerformClick()
        Ui.ChooseFile(Path.Combine(Ui.TeamsFolder, "Foxes.pelnorix"))
        t.selecthomebutton.PerformClick()
        t.formattype.SelectedIndex = 0
        t.periodclocktype.SelectedItem = "05:00"
        t.foulouttype.SelectedIndex = 1
        t.TimeoutSituation.SelectedIndex = 1
        t.soundbutton.Text = "SOUND OFF"
        t.vcoachbutton.Text = "HUMAN COACH"
        t.hcoachbutton.Text = "HUMAN COACH"
        t.Advance.PerformClick()
        ' The game is read from the project's default Gamecenter instance.
        Dim g = BrivoRix.My.MyProject.Forms.Gamecenter
        ' Leaving the boxes as loaded lets a test see options kept from an earlier game.
        If Not clear Then Return g
        g.CheckStraightSim.Checked = False
        ' Every stop box starts unticked, and a test that needs a stop ticks it itself.
        For Each box In {g.CheckDead, g.CheckQuarter, g.Check_Sub, g.Check_Gold, g.Check_Aqua, g.Check_Foul, g.Check_Time}
            box.Checked = False
        Next
        Return g
    End Function

    ''' <summary>Clicks ROLL until the condition holds (at most n clicks).</summary>
    Private Sub RollUntil(g As Gamecenter, cond As Func(Of Boolean), Optional n As Integer = 400)
        ' VB's And does not short-circuit, so cond runs on every pass; the loop ends when it
        ' holds, when n reaches 0, or when ROLL turns off, as it does at the end of a game.
        While Not cond() And n > 0 And g.ROLLBUTTON.Enabled
            g.ROLLBUTTON.PerformClick()
            n -= 1
        End While
    End Sub

    Private Sub DoubleClick(grid As DataGridView, row As Integer)
        ' Setting CurrentCell first makes the row current; the protected OnCellDoubleClick is then
        ' invoked through reflection with column 1, raising the grid's CellDoubleClick handlers.
        grid.CurrentCell = grid(1, row)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(1, row)})
    End Sub

    ''' <summary>Line score row of a team in statbox: the period columns and the total.</summary>
    Private Function LineScore(g As Gamecenter, name As String) As Integer()
        ' The name is cut to twelve characters to match the name column, and the length limit
        ' skips longer lines that start with the same name; after Substring(12) the numbers are
        ' the periods then the total, so a row reading 24 19 43 gives {24, 19, 43}.
        Dim line = g.statbox.Lines.First(Function(l) l.StartsWith(Left(name, 12)) And l.Length < 40)
        Return line.Substring(12).Split(" ".ToCharArray, StringSplitOptions.RemoveEmptyEntries).Select(Function(x) CInt(x)).ToArray()
    End Function

    ''' <summary>The visitors' (side 1) or the home team's (side 2) score logged at each buzzer.</summary>
    Private Function Buzzers(g As Gamecenter, side As Integer) As Integer()
        ' Groups 1 and 2 are the visitor and home scores before the end-of-period text, so side
        ' picks one, and the values are running totals.
        Return g.pxpbox.Lines.Select(Function(l) System.Text.RegularExpressions.Regex.Match(l, "^\(\d+\) \S+ +(\d+)-(\d+) +(That's the end|End of|FINAL)")) _
            .Where(Function(m) m.Success).Select(Function(m) CInt(m.Groups(side).Value)).ToArray()
    End Function

    <Fact>
    Sub AutoplayStopsAtATickedStopAndGoesOnWhenTickedAgain()
        Ui.Run(Sub()
                   Dim g = Started()
                   g.CheckDead.Checked = True
                   g.AutoplaySlider.Value = 14
                   g.Autoplay.Checked = True
                   Assert.True(g.Timer1.Enabled And Not g.ROLLBUTTON.Enabled)
                   Dim until = Now.AddSeconds(60)
                   ' DoEvents lets the timer's ticks run while the test waits, for at most 60
                   ' seconds.
                   While g.Timer1.Enabled And Now < until
                       Application.DoEvents()
                   End While
                   ' At the ticked dead-ball stop the timer halts, the substitution prompt shows,
                   ' ROLL returns and Autoplay unticks itself.
                   Assert.Equal({False, True, True, False}, {g.Timer1.Enabled, g.vsubnow.Visible, g.ROLLBUTTON.Enabled, g.Autoplay.Checked})
                   g.Autoplay.Checked = True
                   Assert.Equal({True, False}, {g.Timer1.Enabled, g.ROLLBUTTON.Enabled})
                   Assert.Equal(140, g.Timer1.Interval)
                   g.Autoplay.Checked = False
                   Assert.Equal({False, True}, {g.Timer1.Enabled, g.ROLLBUTTON.Enabled})
                   g.Dispose()
               End Sub)
    End Sub

    <Fact>
    Sub OptionsOpenPauseAutoplayAndStraightSimDisablesTheStopBoxes()
        Ui.Run(Sub()
                   Dim g = Started()
                   g.Autoplay.Checked = True
                   g.OptionsButton.PerformClick()
                   ' Opening the options stops the timer, so play pauses while the panel is up.
                   Assert.True(g.OptionsPanel.Visible And g.ClientRectangle.Contains(g.OptionsPanel.Location) And Not g.Timer1.Enabled)
                   g.CheckDead.Checked = True
                   g.CheckStraightSim.Checked = True
                   ' Straight sim unticks and disables the stop boxes; unticking it enables them
                   ' again but leaves them unticked.
                   Assert.Equal({False, False}, {g.CheckDead.Checked, g.CheckDead.Enabled})
                   g.CheckStraightSim.Checked = False
                   Assert.True(g.CheckDead.Enabled)
                   g.AutoplaySlider.Value = 50
                   g.CheckQuarter.Checked = True
                   g.OptionsButton.PerformClick()
                   Assert.False(g.OptionsPanel.Visible)
                   Assert.Equal({50, 50}, {BrivoRix.My.MySettings.Default.InitialSlider, BrivoRix.GameState.remember_slider})
                   g.Dispose()
                   g = Started(False)
                   Assert.Equal({False, True, 50}, {g.CheckDead.Checked, g.CheckQuarter.Checked, g.AutoplaySlider.Value})
                   g.Dispose()
               End Sub)
    End Sub

    <Fact>
    Sub QuickSimWithBothCoachesCpuPlaysToTheEnd()
        Ui.Run(Sub()
                   Dim g = Started()
                   g.OptionsButton.PerformClick()
                   ' The button names the current coach, so HUMAN is clicked to switch that side
                   ' to the CPU.
                   If g.vchangecoach.Text = "HUMAN" Then g.vchangecoach.PerformClick()
                   If g.hchangecoach.Text = "HUMAN" Then g.hchangecoach.PerformClick()
                   g.Quicksimmer.PerformClick()
                   Assert.False(g.ROLLBUTTON.Enabled)
                   ' A finished game has no tie, and each total is the sum of its per-period
                   ' points.
                   Assert.NotEqual(BrivoRix.GameState.vscore, BrivoRix.GameState.hscore)
                   Assert.Equal(BrivoRix.GameState.vscore, BrivoRix.GameState.vpoints.Sum)
                   Assert.Equal(BrivoRix.GameState.hscore, BrivoRix.GameState.hpoints.Sum)
                   g.Dispose()
               End Sub)
    End Sub

    <Fact>
    Sub MoreStatsLineScoreAgreesWithTheScoreboardMidGameAndAtTheEnd()
        Ui.Run(Sub()
                   Dim g = Started()
                   RollUntil(g, Function() BrivoRix.GameState.quarter = 2 And BrivoRix.GameState.vscore > 0)
                   For Each final In {False, True}
                       g.morestatsbutton.PerformClick()
                       Assert.True(g.statpanel.Visible And g.returnbutton.Visible And g.savestatsbutton.Visible And g.exportButton.Visible And Not g.ROLLBUTTON.Visible)
                       ' Each entry holds the team name, its scoreboard text and its regex group:
                       ' 1 for the visitors, 2 for home.
                       For Each t As String() In {New String() {BrivoRix.GameState.vraw(1), g.vscoreboard.Text, "1"}, New String() {BrivoRix.GameState.hraw(1), g.hscoreboard.Text, "2"}}
                           Dim q = LineScore(g, t(0))
                           Assert.Equal(CInt(t(1)), q.Last)
                           Dim b = Buzzers(g, CInt(t(2)))
                           Assert.NotEmpty(b)
                           For p = 1 To Math.Min(b.Length, 4)
                               ' Buzzer scores are running totals, so each period is the
                               ' difference from the one before; buzzers of 24 and 45 mean periods
                               ' of 24 and 21.
                               Assert.Equal(b(p - 1) - If(p > 1, b(p - 2), 0), q(p - 1))
                           Next
                       Next
                       g.returnbutton.PerformClick()
                       Assert.True(g.ROLLBUTTON.Visible And g.morestatsbutton.Visible And Not g.statpanel.Visible)
                       ' A condition that never holds rolls until ROLL turns off or 5000 clicks
                       ' are used, so the second pass checks the finished game.
                       RollUntil(g, Function() False, 5000)
                   Next
                   g.Dispose()
               End Sub)
    End Sub

    ''' <summary>SAVE STATS and EXPORT write their files, and say so when a file can't be written.</summary>
    <Fact>
    Sub SaveStatsAndExportWriteTheFileOrSayTheyCannot()
        Ui.Run(Sub()
                   Dim g = Started()
                   RollUntil(g, Function() BrivoRix.GameState.vscore > 0)
                   g.morestatsbutton.PerformClick()
                   Dim txt = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt"), csv = Path.ChangeExtension(txt, ".csv")
                   Ui.ChooseFile(txt)
                   g.savestatsbutton.PerformClick()
                   Ui.ChooseFile(csv)
                   g.exportButton.PerformClick()
                   Assert.Equal("Game Notes: None", File.ReadAllLines(txt)(0))
                   Assert.Equal(26, File.ReadAllLines(csv).Length)
                   Dim captions As New List(Of String)
                   For Each b In {g.savestatsbutton, g.exportButton}
                       Ui.ChooseFile("/proc/brivorix.txt")
                       ' The outer handler answers the save dialog by registering the inner one,
                       ' which runs for the message that follows, records its caption and presses
                       ' OK.
                       Ui.WhenDialog(Sub(d) Ui.WhenDialog(Sub(m)
                                                              captions.Add(m.Text)
                                                              Ui.Find(Of Button)(m, Function(ok) ok.Text = "OK").PerformClick()
                                                          End Sub))
                       b.PerformClick()
                   Next
                   Assert.Equal({"Save Game Stats", "Export Player Stats"}, captions)
                   g.Dispose()
               End Sub)
    End Sub

    <Fact>
    Sub SubstitutionAtADeadBallAndNoneWhileTheBallIsLive()
        Ui.Run(Sub()
                   Dim g = Started()
                   Dim grid = g.Visitorteam
                   ' Column 3 holds a court position for players on the floor and is empty on the
                   ' bench, so this finds the first bench row.
                   Dim bench = Enumerable.Range(0, 12).First(Function(r) CStr(grid(3, r).Value) = "" And Len(CStr(grid(1, r).Value)) >= 3)
                   RollUntil(g, Function() Not g.vsubnow.Visible)
                   ' While the ball is live, each double-click brings up a message that is
                   ' answered OK, and nothing is swapped.
                   Ui.Answer("OK") : DoubleClick(grid, bench)
                   Ui.Answer("OK") : DoubleClick(grid, 0)
                   Assert.Equal({"", "PG"}, {"" & grid(3, bench).Value, "" & grid(3, 0).Value})
                   RollUntil(g, Function() g.vsubnow.Visible)
                   ' At a dead ball, double-clicking the bench player and then the starter swaps
                   ' them: the bench row takes PG and row 0 empties.
                   DoubleClick(grid, bench)
                   DoubleClick(grid, 0)
                   Assert.Equal({"PG", ""}, {"" & grid(3, bench).Value, "" & grid(3, 0).Value})
                   Assert.True(g.pxp.Text.Contains("checks in for"))
                   g.Dispose()
               End Sub)
    End Sub

    <Fact>
    Sub TimeoutsUntilNoneLeft()
        Ui.Run(Sub()
                   Dim g = Started()
                   g.ROLLBUTTON.PerformClick()
                   For Each b In {g.vfullTO, g.v20TO}
                       ' Each click spends one timeout and a roll follows before the next, and the
                       ' loop ends once the button disables.
                       While b.Enabled
                           b.PerformClick()
                           Assert.Equal(CStr(BrivoRix.GameState.vtol), g.vtolboard.Text)
                           g.ROLLBUTTON.PerformClick()
                       End While
                   Next
                   Assert.Equal({0, 0, 0}, {BrivoRix.GameState.vfullTOs, BrivoRix.GameState.v20TOs, BrivoRix.GameState.vtol})
                   Assert.False(g.vfullTO.Visible Or g.v20TO.Visible)
                   g.Dispose()
               End Sub)
    End Sub

    <Fact>
    Sub CoachSwitchesBetweenHumanAndCpu()
        Ui.Run(Sub()
                   Dim g = Started()
                   Dim was = BrivoRix.GameState.vCPUcoach
                   g.OptionsButton.PerformClick()
                   g.vchangecoach.PerformClick()
                   Assert.Equal(Not was, BrivoRix.GameState.vCPUcoach)
                   Assert.Equal(If(was, "HUMAN", "CPU"), g.vchangecoach.Text)
                   g.vchangecoach.PerformClick()
                   Assert.Equal(was, BrivoRix.GameState.vCPUcoach)
                   g.Dispose()
               End Sub)
    End Sub

    <Fact>
    Sub BackAndExitAskAndNoKeepsTheScreen()
        Ui.Run(Sub()
                   Dim g = Started()
                   Ui.Answer("No") : g.backbutton.PerformClick()
                   Ui.Answer("No") : g.exitbutton.PerformClick()
                   Assert.True(g.Visible And Not g.IsDisposed)
                   Ui.Answer("Yes") : g.backbutton.PerformClick()
                   Assert.True(g.IsDisposed And BrivoRix.My.MyProject.Forms.Intro.Visible)
                   BrivoRix.My.MyProject.Forms.Intro.Close()
               End Sub)
    End Sub
End Class
