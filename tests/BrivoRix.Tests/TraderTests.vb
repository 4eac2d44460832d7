''' <summary>
''' Drives the Trader form the way a user would and checks the team files it writes. Each test runs
''' on Ui.Run's thread. Teams are loaded through file dialogs, and rows are picked by simulated
''' double-clicks. Every modal prompt is answered by arming a Ui handler before the click that opens
''' it, because PerformClick blocks until the dialog closes. Expected files are built from the
''' source teams' fields with Put and compared field by field with what was saved.
''' </summary>
Public Class TraderTests
    Private ReadOnly Gulls As String = Path.Combine(Ui.TeamsFolder, "Gulls.pelnorix")
    Private ReadOnly Foxes As String = Path.Combine(Ui.TeamsFolder, "Foxes.pelnorix")

    Private Shared Function Fields(file As String) As String()
        ' Lines are joined with no separator before splitting, so a line break never ends a field:
        ' "a,b" then "c,d" gives {"a","bc","d"}.
        Return String.Concat(IO.File.ReadAllLines(file)).Split(","c)
    End Function

    Private Shared Function TempTeam() As String
        ' The "N" format gives a unique name with no hyphens, so saves never overwrite the team
        ' files in TeamsFolder.
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".pelnorix")
    End Function

    ''' <summary>Loads team A and team B through the trader's load buttons.</summary>
    Private Shared Function Load(a As String, b As String) As Trader
        Dim t As New Trader()
        t.Show()
        ' The file is chosen before each click, because the click opens a modal dialog and blocks
        ' until the dialog is answered.
        Ui.ChooseFile(a)
        t.A_SELECT.PerformClick()
        Ui.ChooseFile(b)
        t.B_SELECT.PerformClick()
        Return t
    End Function

    ''' <summary>Picks a row as a user's double-click on its name does.</summary>
    Private Shared Sub DoubleClick(grid As DataGridView, row As Integer)
        grid.CurrentCell = grid(0, row)
        ' OnCellDoubleClick is protected, so it is reached through reflection. CurrentCell is set
        ' first so the grid reports the same row the event names.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(0, row)})
    End Sub

    ''' <summary>Saves through a SAVE TEAM button into file and confirms the saved message.</summary>
    Private Shared Sub Save(button As Button, file As String)
        Ui.ChooseFile(file)
        ' This handler is armed before the click, so the message shown after the save is answered
        ' with OK.
        Ui.WhenDialog(Sub(d) Ui.Answer("OK"))
        button.PerformClick()
    End Sub

    ''' <summary>Copies player row i of one team's fields over row j of another's.</summary>
    Private Shared Sub Put(src As String(), i As Integer, dst As String(), j As Integer)
        ' For i = 6 and j = 1, the first copy moves source fields 88–98 to destination fields
        ' 33–43, and the second moves 178–180 to 163–165.
        Array.Copy(src, 22 + 11 * i, dst, 22 + 11 * j, 11)
        Array.Copy(src, 160 + 3 * i, dst, 160 + 3 * j, 3)
    End Sub

    <Fact>
    Sub TradeThenSaveBothTeamsWritesTheTradedPlayersAndKeepsTheRest()
        Ui.Run(Sub()
                   Dim t = Load(Gulls, Foxes)
                   ' Row 1 of team A (the visitor grid) and row 6 of team B (the home grid) become
                   ' the pair to trade.
                   DoubleClick(t.Visitorteam, 1)
                   DoubleClick(t.Hometeam, 6)
                   Ui.Answer("Yes")
                   t.TRADE.PerformClick()
                   Dim fa = TempTeam(), fb = TempTeam()
                   Save(t.A_SAVE, fa)
                   Save(t.B_SAVE, fb)
                   t.Close()
                   ' The expected files are each source team with the other team's traded row
                   ' written into place by Put.
                   Dim a = Fields(Gulls), b = Fields(Foxes)
                   Put(Fields(Foxes), 6, a, 1)
                   Put(Fields(Gulls), 1, b, 6)
                   Assert.Equal(34, IO.File.ReadAllLines(fa).Length)
                   ' Saving B records the folder of the chosen file in this setting.
                   Assert.Equal(Path.GetDirectoryName(fb), BrivoRix.My.Settings.TraderBInitialSave)
                   Dim back = Load(fa, fb)
                   ' Loading again fills GameState.vraw from side A and hraw from side B, so the
                   ' saved files are checked field by field.
                   Assert.Equal(a, BrivoRix.GameState.vraw)
                   Assert.Equal(b, BrivoRix.GameState.hraw)
                   ' Column 0 of each grid holds the player's name.
                   Assert.Equal("Felix Ormond", back.Visitorteam(0, 1).Value)
                   Assert.Equal("Andre Toll", back.Hometeam(0, 6).Value)
                   back.Close()
               End Sub)
    End Sub

    <Fact>
    Sub PasteOverTeamAIsWhatTeamASaves()
        Ui.Run(Sub()
                   Dim t = Load(Gulls, Foxes)
                   DoubleClick(t.Visitorteam, 3)
                   DoubleClick(t.Hometeam, 0)
                   Ui.Answer("OK")
                   ' The OK handler is for the message after the copy. The Yes handler that
                   ' follows confirms pasting over row 3 of team A.
                   t.B_COPY.PerformClick()
                   Ui.Answer("Yes")
                   t.A_PASTE.PerformClick()
                   Dim fa = TempTeam()
                   Save(t.A_SAVE, fa)
                   t.Close()
                   Dim a = Fields(Gulls)
                   Put(Fields(Foxes), 0, a, 3)
                   Assert.Equal(a, Fields(fa))
               End Sub)
    End Sub

    ''' <summary>
    ''' A team with a third jersey (207 fields) traded with a team of 196 fields: both save, the
    ''' jersey survives the trader's and then the developer's SAVE, and team select offers it.
    ''' </summary>
    <Fact>
    Sub SavesKeepTheThirdJerseyAndPadAShortTeam()
        Ui.Run(Sub()
                   Dim third = TempTeam(), shortTeam = TempTeam()
                   ' Nine values are appended to Gulls' 198 fields to make 207. The short team
                   ' keeps only the first 196 of Foxes' fields.
                   IO.File.WriteAllText(third, IO.File.ReadAllText(Gulls).TrimEnd() & ",1,2,3,4,5,6,7,8,9")
                   IO.File.WriteAllText(shortTeam, String.Join(",", Fields(Foxes).Take(196)))
                   Dim t = Load(third, shortTeam)
                   DoubleClick(t.Visitorteam, 1)
                   DoubleClick(t.Hometeam, 6)
                   Ui.Answer("Yes")
                   t.TRADE.PerformClick()
                   Dim fa = TempTeam(), fb = TempTeam()
                   Save(t.A_SAVE, fa)
                   Save(t.B_SAVE, fb)
                   t.Close()
                   ' The short team comes back with 198 fields, so saving padded it by two.
                   Assert.Equal({207, 198}, {Fields(fa).Length, Fields(fb).Length})
                   Dim d = DeveloperTests.Loaded(fa)
                   DeveloperTests.Develop(d)
                   Dim fd = DeveloperTests.Saved(d)
                   d.Close()
                   ' Everything past field 196, which includes the nine appended values, must
                   ' survive the developer's save.
                   Assert.Equal(Fields(fa).Skip(196), Fields(fd).Skip(196))
                   Dim ts As New TeamSelect()
                   ts.Show()
                   Ui.ChooseFile(fd)
                   ts.selectvisitorbutton.PerformClick()
                   ts.vjerseysel.PerformClick()
                   ' Two clicks move the jersey choice on to the third jersey.
                   ts.vjerseysel.PerformClick()
                   Assert.Equal("THIRD JERSEY", ts.vjerseysel.Text)
                   ts.Close()
               End Sub)
    End Sub

    ''' <summary>A short file on side A and a colour past 255 on side B leave both teams as they were.</summary>
    <Fact>
    Sub AFileThatCannotBeLoadedKeepsTheTeamShown()
        Ui.Run(Sub()
                   Dim t = Load(Gulls, Foxes)
                   Dim shortTeam = TempTeam(), badColour = TempTeam()
                   IO.File.WriteAllText(shortTeam, String.Join(",", Fields(Foxes).Take(150)))
                   Dim b = Fields(Foxes)
                   ' Field 13 is set to 300, past the 255 limit, so B's load must be rejected.
                   b(13) = "300"
                   IO.File.WriteAllText(badColour, String.Join(",", b))
                   Ui.ChooseFile(shortTeam)
                   t.A_SELECT.PerformClick()
                   Ui.ChooseFile(badColour)
                   t.B_SELECT.PerformClick()
                   ' Field 22 is the first player's name, so matching both grids' first cells
                   ' shows neither load replaced a team.
                   Assert.Equal({12, 12}, {t.Visitorteam.Rows.Count, t.Hometeam.Rows.Count})
                   Assert.Equal({Fields(Gulls)(22), Fields(Foxes)(22)}, {t.Visitorteam(0, 0).Value, t.Hometeam(0, 0).Value})
                   t.Close()
               End Sub)
    End Sub

    <Fact>
    Sub BackAndExitAskAndNoKeepsTheScreen()
        Ui.Run(Sub()
                   Dim t As New Trader()
                   t.Show()
                   ' Each No keeps the form. The final Yes on BACK disposes it and shows Intro.
                   Ui.Answer("No")
                   t.EXITBUTTON.PerformClick()
                   Ui.Answer("No")
                   t.BACKBUTTON.PerformClick()
                   Assert.True(t.Visible)
                   Ui.Answer("Yes")
                   t.BACKBUTTON.PerformClick()
                   Assert.True(t.IsDisposed)
                   Assert.True(BrivoRix.My.MyProject.Forms.Intro.Visible)
                   ' Intro is closed here so no form is left open when the test ends.
                   BrivoRix.My.MyProject.Forms.Intro.Close()
               End Sub)
    End Sub
End Class
