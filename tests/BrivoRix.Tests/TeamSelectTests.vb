''' <summary>
''' Checks the team-select screen: loading teams from files, striking out and swapping players by
''' double-click, keeping choices for the next screen, confirming BACK and EXIT, and offering the
''' third jersey. Shown builds each screen with its teams loaded, and DoubleClick raises the grid
''' event a user would. The choice test relies on values surviving from a closed screen into a new
''' one.
''' </summary>
Public Class TeamSelectTests
    ''' <summary>Shows a new team-select screen and loads the given team files through SELECT VISITOR and SELECT HOME.</summary>
    Private Function Shown(Optional visitor As String = Nothing, Optional home As String = Nothing) As TeamSelect
        Dim f As New TeamSelect()
        f.Show()
        If visitor IsNot Nothing Then Ui.ChooseFile(visitor) : f.selectvisitorbutton.PerformClick()
        If home IsNot Nothing Then Ui.ChooseFile(home) : f.selecthomebutton.PerformClick()
        ' The shared substitution flags are cleared after loading, so each test starts with both
        ' false.
        BrivoRix.GameState.vexecutesub = False
        BrivoRix.GameState.hexecutesub = False
        Return f
    End Function

    ''' <summary>Double-clicks a player's name as a user would: the cell becomes current, then the grid raises CellDoubleClick.</summary>
    Private Sub DoubleClick(grid As DataGridView, row As Integer)
        grid.CurrentCell = grid(0, row)
        ' OnCellDoubleClick is protected, so it is reached by reflection; it raises
        ' CellDoubleClick for column 0 of the row.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(0, row)})
    End Sub

    Private ReadOnly Gulls As String = Path.Combine(Ui.TeamsFolder, "Gulls.pelnorix")
    Private ReadOnly Foxes As String = Path.Combine(Ui.TeamsFolder, "Foxes.pelnorix")

    <Fact>
    Sub SelectVisitorAndHomeLoadTheTeams()
        Ui.Run(Sub()
                   Dim f = Shown(Gulls, Foxes)
                   ' These are the visitor name, the home name and the first visiting player's
                   ' name, as read from the two files.
                   Assert.Equal({"Harbor City Gulls", "Ridgeport Foxes", "Marcus Vell"}, {f.visitorname.Text, f.homename.Text, CStr(f.Visitorteam(0, 0).Value)})
                   Assert.Equal({12, 12}, {f.Visitorteam.Rows.Count, f.Hometeam.Rows.Count})
                   Assert.Equal(System.Drawing.Color.FromArgb(0, 70, 130), f.visitorname.BackColor)
                   ' ADVANCE is shown once both teams are loaded.
                   Assert.True(f.Advance.Visible)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Sub CancelledLoadChangesNothing()
        Ui.Run(Sub()
                   Dim f = Shown(Gulls, Foxes)
                   ' With Nothing as the file, each SELECT click must leave the names and the 12
                   ' rows per side as they were.
                   Ui.ChooseFile(Nothing) : f.selectvisitorbutton.PerformClick()
                   Ui.ChooseFile(Nothing) : f.selecthomebutton.PerformClick()
                   Assert.Equal({"Harbor City Gulls", "Ridgeport Foxes"}, {f.visitorname.Text, f.homename.Text})
                   Assert.Equal({12, 12}, {f.Visitorteam.Rows.Count, f.Hometeam.Rows.Count})
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Sub DoubleClickAndScratchStrikesAVisitorOutAndBack()
        Ui.Run(Sub()
                   Dim f = Shown(Gulls)
                   DoubleClick(f.Visitorteam, 3)
                   ' The first Scratch on row 3 strikes the name out; repeating it on the same row
                   ' removes the strikeout.
                   f.vScratch.PerformClick()
                   Assert.True(f.Visitorteam(0, 3).Style.Font.Strikeout)
                   DoubleClick(f.Visitorteam, 3)
                   f.vScratch.PerformClick()
                   Assert.False(f.Visitorteam(0, 3).Style.Font.Strikeout)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Sub DoubleClickingTwoPlayersSwapsTheirPositionsOnEachSide()
        Ui.Run(Sub()
                   Dim f = Shown(Gulls, Foxes)
                   For Each g In {f.Visitorteam, f.Hometeam}
                       DoubleClick(g, 0)
                       DoubleClick(g, 1)
                       ' Rows 0 and 1 trade positions, so SG is now first and PG second, on each
                       ' side.
                       Assert.Equal({"SG", "PG"}, {CStr(g(2, 0).Value), CStr(g(2, 1).Value)})
                   Next
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Sub LoadPutsBackTheChoicesInANewScreen()
        Ui.Run(Sub()
                   Dim a = Shown(Gulls, Foxes)
                   a.formattype.SelectedIndex = 1 : a.periodclocktype.SelectedIndex = 4 : a.shotclocktype.SelectedIndex = 0
                   a.foulouttype.SelectedIndex = 0 : a.technicalfoultype.SelectedIndex = 1 : a.TimeoutSituation.SelectedIndex = 3
                   a.AllowInjuries.Checked = False : a.HCAdv.Checked = True : a.PlayoffBox.Checked = True
                   a.NName.Text = "Pier Dome" : a.NCapacity.Text = "9000"
                   ' Speed_Sim is ticked and then unticked, so False must come back.
                   a.Speed_Sim.Checked = True : a.Speed_Sim.Checked = False
                   ' The home coach is clicked once, and the visitor coach and sound twice each;
                   ' the new screen must show HUMAN COACH, CPU COACH and SOUND OFF.
                   For Each b In {a.hcoachbutton, a.soundbutton, a.soundbutton, a.vcoachbutton, a.vcoachbutton}
                       b.PerformClick()
                   Next
                   a.Close()
                   ' n is a new screen with only the visitor file loaded, yet every choice made on
                   ' a must reappear.
                   Dim n = Shown(Gulls)
                   Assert.Equal({1, 4, 0, 0, 1, 3}, {n.formattype.SelectedIndex, n.periodclocktype.SelectedIndex, n.shotclocktype.SelectedIndex, n.foulouttype.SelectedIndex, n.technicalfoultype.SelectedIndex, n.TimeoutSituation.SelectedIndex})
                   Assert.Equal({False, True, True, False}, {n.AllowInjuries.Checked, n.HCAdv.Checked, n.PlayoffBox.Checked, n.Speed_Sim.Checked})
                   Assert.Equal({"Pier Dome", "9000", "SOUND OFF", "CPU COACH", "HUMAN COACH"}, {n.NName.Text, n.NCapacity.Text, n.soundbutton.Text, n.vcoachbutton.Text, n.hcoachbutton.Text})
                   ' Fast Autosim comes back before the captions, so a choice made after ticking it stays.
                   n.Speed_Sim.Checked = True
                   ' From SOUND OFF and CPU COACH, one click each gives SOUND ON and HUMAN COACH;
                   ' a third screen with no team loaded must show these along with the ticked
                   ' Speed_Sim.
                   n.soundbutton.PerformClick() : n.vcoachbutton.PerformClick()
                   n.Close()
                   Dim s = Shown()
                   Assert.Equal({"True", "SOUND ON", "HUMAN COACH"}, {CStr(s.Speed_Sim.Checked), s.soundbutton.Text, s.vcoachbutton.Text})
                   s.Close()
               End Sub)
    End Sub

    <Fact>
    Sub BackAndExitAskAndNoKeepsTheScreen()
        Ui.Run(Sub()
                   Dim f = Shown()
                   ' After No, neither EXIT nor BACK closes the screen.
                   Ui.Answer("No") : f.exitbutton.PerformClick()
                   Ui.Answer("No") : f.backbutton.PerformClick()
                   Assert.True(f.Visible)
                   Ui.Answer("Yes") : f.backbutton.PerformClick()
                   ' After Yes, BACK disposes the screen and the menu's default instance is
                   ' visible again.
                   Assert.True(f.IsDisposed)
                   Assert.True(BrivoRix.My.MyProject.Forms.Intro.Visible)
                   BrivoRix.My.MyProject.Forms.Intro.Close()
               End Sub)
    End Sub

    ''' <summary>A file with part of the third jersey's fields (198 to 206) offers no third jersey; one with all of them does.</summary>
    <Fact>
    Sub ThirdJerseyIsOfferedOnlyWithAllItsFields()
        Ui.Run(Sub()
                   Dim seen As New List(Of String)
                   ' The first pass appends 3 fields and the second appends 9.
                   For Each extra In {",1,2,3", ",1,2,3,4,5,6,7,8,9"}
                       Dim file = Path.Combine(Path.GetTempPath(), "Third.pelnorix")
                       ' The temp file is rewritten on each pass; TrimEnd drops trailing
                       ' whitespace so the extra fields join the file's last line.
                       IO.File.WriteAllText(file, IO.File.ReadAllText(Gulls).TrimEnd() & extra)
                       ' The same file is loaded for both sides.
                       Dim f = Shown(file, file)
                       ' The visitor jersey is clicked twice and the home jersey once; without the
                       ' full set both show ROAD JERSEY, and with it both show THIRD JERSEY.
                       f.vjerseysel.PerformClick()
                       f.vjerseysel.PerformClick()
                       f.hjerseysel.PerformClick()
                       seen.AddRange({f.vjerseysel.Text, f.hjerseysel.Text})
                       f.Close()
                   Next
                   Assert.Equal({"ROAD JERSEY", "ROAD JERSEY", "THIRD JERSEY", "THIRD JERSEY"}, seen)
               End Sub)
    End Sub
End Class
