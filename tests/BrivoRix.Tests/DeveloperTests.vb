Imports System.Reflection

Public Class DeveloperTests
    ''' <summary>Opens a developer screen and loads a team file through LOAD and its file dialog.</summary>
    Friend Shared Function Loaded(file As String) As Developer
        ' Show comes before the click, so the form's Load event has run and the screen is set up
        ' when LOAD reads the chosen file.
        Dim d As New Developer()
        d.Show()
        Ui.ChooseFile(file)
        d.LOAD_BUTTON.PerformClick()
        Return d
    End Function

    Private Shared Function Box(d As Developer, name As String) As Control
        ' Find with True also searches nested containers, and indexing the result with 0 throws
        ' when no control has the name, so a mistyped box name fails the test at once.
        Return d.Controls.Find(name, True)(0)
    End Function

    ''' <summary>
    ''' Row 5 plays a full season (GP 20, MIN 600), row 7 too few games (3), the rest none; then DEVELOP.
    ''' </summary>
    Friend Shared Sub Develop(d As Developer)
        For r = 1 To 12
            ' Box names are the stat name plus a row number from 1 to 12, so row 5 here is grid
            ' row index 4 and row 7 is index 6 in the assertions further on.
            Box(d, "GP" & r).Text = If(r = 5, "20", If(r = 7, "3", "0"))
            Box(d, "MIN" & r).Text = If(r = 5, "600", If(r = 7, "90", "0"))
        Next
        For Each s In {"FGM=160", "FGA=300", "THREEM=10", "THREEA=40", "FTM=90", "FTA=100", "REB=160", "ASSIST=80", "STEAL=20", "BLOCK=30", "FOUL=50", "PPG=200"}
            ' Each entry is split at the equals sign, so "FGM=160" names the box FGM5 and writes
            ' 160 into it; only row 5 gets season stats.
            Box(d, s.Split("="c)(0) & "5").Text = s.Split("="c)(1)
        Next
        d.DevelopButton.PerformClick()
    End Sub

    ''' <summary>Saves through SAVE into a new temp file, answering the dialog and the notice.</summary>
    Friend Shared Function Saved(d As Developer) As String
        ' The N format gives a GUID's 32 hex digits without hyphens, so each run writes a file no
        ' other run uses, and callers delete it.
        Dim f = Path.Combine(Path.GetTempPath(), "dev" & Guid.NewGuid().ToString("N") & ".pelnorix")
        Ui.ChooseFile(f)
        Ui.WhenDialog(Sub(dlg) Ui.Answer("OK"))
        d.saveButton.PerformClick()
        Return f
    End Function

    <Fact>
    Sub StatBoxesTakeDigitsAndBackspaceOnly()
        Ui.Run(Sub()
                   Dim d = Loaded(Path.Combine(Ui.TeamsFolder, "Gulls.pelnorix"))
                   ' OnKeyPress is protected on Control, so reflection with NonPublic and Instance
                   ' reaches it, and invoking it raises the box's KeyPress handlers as a typed key
                   ' would.
                   Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
                   For Each name In {"FGA6", "BLOCK1", "GP12"}
                       For Each c In {"x"c, "7"c, ChrW(8)}
                           Dim e As New KeyPressEventArgs(c)
                           onKeyPress.Invoke(Box(d, name), {e})
                           ' ChrW(8) is backspace, and Handled must be True only for the letter,
                           ' since a handler rejects a key by setting it.
                           Assert.Equal(c = "x"c, e.Handled)
                       Next
                   Next
                   d.Close()
               End Sub)
    End Sub

    <Fact>
    Sub LoadShowsFirstPlayersPosition()
        Ui.Run(Sub()
                   Dim d = Loaded(Path.Combine(Ui.TeamsFolder, "Gulls.pelnorix"))
                   Assert.Equal("PG", d.P1POS.Text)
                   d.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' New = round((3 * old + season per game or %) / 4, 1); defence = 10 * blocks + 10 * steals (at most 20).
    ''' Row 5 (Tyrone Baske): PTS (51.9 + 10) / 4 = 15.475 -> 15.5; 2P% (161.4 + 150 / 260) / 4 -> 54.8;
    ''' 3P% (66 + 25) / 4 -> 22.8; FT% (213.3 + 90) / 4 -> 75.8; REB (22.2 + 8) / 4 -> 7.6; BLK 1.2;
    ''' STL 0.625 -> 0.6; DEF 12 + 6 = 18 (was 11); FOUL (6.9 + 2.5) / 4 = 2.35 -> 2.4; AST 12.7 / 4 -> 3.2.
    ''' </summary>
    <Fact>
    Sub DevelopBlendsTheSeasonIntoTheRatings()
        Ui.Run(Sub()
                   Dim d = Loaded(Path.Combine(Ui.TeamsFolder, "Gulls.pelnorix"))
                   Develop(d)
                   ' Row 5's name sits at 22 + 11 * 4 = 66, so indices 68 to 76 hold its nine
                   ' ratings and 160 + 3 * 4 = 172 holds its assists, the same layout SaveTeam
                   ' writes.
                   Assert.Equal({"15.5", "54.8", "22.8", "75.8", "7.6", "1.2", "0.6", "18", "2.4", "3.2"},
                                {68, 69, 70, 71, 72, 73, 74, 75, 76, 172}.Select(Function(i) BrivoRix.GameState.vraw(i)).ToArray())
                   ' Column 4 shows the points change: the old 51.9 / 3 = 17.3 against the new
                   ' 15.5 gives -1.8, shown in red because it fell.
                   Assert.Equal("-1.8", CStr(d.Visitorteam.Item(4, 4).Value))
                   Assert.Equal(System.Drawing.Color.Red, d.Visitorteam.Item(4, 4).Style.ForeColor)
                   ' Defence rose from 11 to 18, so column 18 shows +7 in green.
                   Assert.Equal("+7", d.Visitorteam.Item(18, 4).Value)
                   Assert.Equal(System.Drawing.Color.Green, d.Visitorteam.Item(18, 4).Style.ForeColor)
                   Assert.Equal(System.Drawing.Color.Red, d.Visitorteam.Item(20, 4).Style.ForeColor)
                   ' Row 7 has too few games: its stats stay hidden and its ratings are kept.
                   Assert.False(d.FGM7.Visible)
                   ' Index 22 + 11 * 6 + 2 = 90 is row 7's points rating.
                   Assert.Equal("4.1", BrivoRix.GameState.vraw(90))
                   Assert.Equal("--", d.Visitorteam.Item(4, 6).Value)
                   d.Close()
               End Sub)
    End Sub

    <Fact>
    Sub SavedTeamLoadsBackWithTheDevelopedRatings()
        Ui.Run(Sub()
                   Dim d = Loaded(Path.Combine(Ui.TeamsFolder, "Gulls.pelnorix"))
                   Develop(d)
                   Dim f = Saved(d)
                   ' vraw lives in the shared GameState module, so the second load replaces what
                   ' the first left there, and the reloaded grid is what the check reads.
                   d.Close()
                   Dim d2 = Loaded(f)
                   ' Columns 0, 3, 10 and 12 of grid row 4 carry the name and the points, defence
                   ' and assist ratings written by the save.
                   Assert.Equal({"Tyrone Baske", "15.5", "18", "3.2"}, {0, 3, 10, 12}.Select(Function(c) CStr(d2.Visitorteam.Item(c, 4).Value)).ToArray())
                   Assert.Equal("Harbor City Gulls", d2.RoadBG.Text)
                   d2.Close()
                   File.Delete(f)
               End Sub)
    End Sub

    ''' <summary>LOAD takes a record of 196 fields; saving it writes the two missing fields empty.</summary>
    <Fact>
    Sub TeamOf196FieldsSaves()
        Ui.Run(Sub()
                   Dim src = Path.Combine(Path.GetTempPath(), "short" & Guid.NewGuid().ToString("N") & ".pelnorix")
                   ' Splitting the whole file on commas and keeping 196 pieces drops the last two
                   ' fields, while line breaks stay inside the pieces so the file keeps its lines.
                   File.WriteAllText(src, String.Join(",", File.ReadAllText(Path.Combine(Ui.TeamsFolder, "Gulls.pelnorix")).Split(","c).Take(196)))
                   Dim d = Loaded(src)
                   Assert.Equal(195, UBound(BrivoRix.GameState.vraw))
                   Develop(d)
                   Dim f = Saved(d)
                   d.Close()
                   ' 198 pieces means indices 0 to 197 were written, with the two added fields
                   ' empty.
                   Assert.Equal(198, File.ReadAllText(f).Split(","c).Length)
                   Dim d2 = Loaded(f)
                   Assert.Equal("15.5", CStr(d2.Visitorteam.Item(3, 4).Value))
                   d2.Close()
                   File.Delete(f)
                   File.Delete(src)
               End Sub)
    End Sub

    ''' <summary>
    ''' A row that qualifies shows its twelve boxes empty; DEVELOP waits until they are filled. Games
    ''' pasted as text that is not a number hide the row again.
    ''' </summary>
    <Fact>
    Sub DevelopStaysDisabledUntilEveryShownBoxIsFilled()
        Ui.Run(Sub()
                   Dim d = Loaded(Path.Combine(Ui.TeamsFolder, "Gulls.pelnorix"))
                   For r = 1 To 12
                       Box(d, "GP" & r).Text = "0"
                       Box(d, "MIN" & r).Text = "0"
                   Next
                   Assert.True(d.DevelopButton.Enabled)
                   d.GP3.Text = "20"
                   d.MIN3.Text = "500"
                   Assert.True(d.PPG3.Visible)
                   Assert.False(d.DevelopButton.Enabled)
                   For Each s In {"FGM", "FGA", "THREEM", "THREEA", "FTM", "FTA", "REB", "ASSIST", "STEAL", "BLOCK", "FOUL", "PPG"}
                       Box(d, s & "3").Text = "1"
                   Next
                   Assert.True(d.DevelopButton.Enabled)
                   d.GP3.SelectAll()
                   ' Paste replaces the selected "20" without going through KeyPress, so a letter
                   ' reaches the box this way and the games value stops being a number.
                   d.GP3.Paste("20 g")
                   Assert.False(d.PPG3.Visible)
                   d.Close()
               End Sub)
    End Sub

    <Fact>
    Sub BackAsksAndNoKeepsTheScreen()
        Ui.Run(Sub()
                   Dim d As New Developer()
                   d.Show()
                   Ui.Answer("No")
                   d.backButton.PerformClick()
                   Assert.True(d.Visible)
                   Assert.False(d.IsDisposed)
                   d.Close()
               End Sub)
    End Sub
End Class
