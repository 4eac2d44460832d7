Public Class GameTests
    ''' <summary>
    ''' Loads the sample teams on TeamSelect (the load handlers are not joined to SELECT VISITOR and
    ''' SELECT HOME in this branch, so they are called by name, with the file dialog answered),
    ''' picks the rules, turns sound off and presses ADVANCE.
    ''' </summary>
    Private Function StartGame(clock As String) As Gamecenter
        Dim ts As New TeamSelect()
        ts.Show()
        For Each pick In {({"Button1_Click", "Gulls.pelnorix"}), ({"Button2_Click", "Foxes.pelnorix"})}
            Ui.ChooseFile(Path.Combine(Ui.TeamsFolder, pick(1)))
            GetType(TeamSelect).GetMethod(pick(0), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ts, {ts, EventArgs.Empty})
        Next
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

    <Fact>
    Sub RollPlaysAWholeGameAndTheBoxScoresAddUp()
        Ui.Run(Sub()
                   Dim gc = StartGame("12:00")
                   Try
                       Assert.Equal(720, BrivoRix.Module1.time)
                       RollUntil(gc, Function() False)
                       Assert.False(gc.ROLLBUTTON.Enabled)
                       Assert.True(BrivoRix.Module1.quarter >= 4)
                       Assert.NotEqual(BrivoRix.Module1.vscore, BrivoRix.Module1.hscore)
                       Assert.Equal(BrivoRix.Module1.vscore, BrivoRix.Module1.vpoints.Sum())
                       Assert.Equal(BrivoRix.Module1.hscore, BrivoRix.Module1.hpoints.Sum())
                       Assert.Equal(BrivoRix.Module1.vscore, Sum(gc.Visitorstats, 10))
                       For r = 0 To 11
                           Assert.True(BrivoRix.Module1.vFGM(r) <= BrivoRix.Module1.vFGA(r) And BrivoRix.Module1.hFGM(r) <= BrivoRix.Module1.hFGA(r))
                       Next
                       Assert.True(gc.pxpbox.Text.Contains("FINAL: The "))
                       Assert.Equal(CStr(BrivoRix.Module1.vscore), BrivoRix.Module1.vTOTALscoreFINAL)
                       For Each t As String In {"tip", "rebound", "steals", "BLOCKED", "free throw", "GOOD", "end of period 3"}
                           Assert.True(gc.pxpbox.Text.Contains(CStr(t)), CStr(t))
                       Next
                       gc.Close()
                       gc = StartGame("05:00")
                       Assert.Equal(0, BrivoRix.Module1.vscore + BrivoRix.Module1.hscore + BrivoRix.Module1.vpoints.Sum() + Sum(gc.Homestats, 4))
                       Assert.True(gc.ROLLBUTTON.Enabled)
                       Assert.Equal(1, BrivoRix.Module1.quarter)
                       Assert.False(gc.pxpbox.Text.Contains("FINAL"))
                   Finally
                       gc.Close()
                   End Try
               End Sub)
    End Sub
End Class
