Imports System.IO
Partial Public Class Trader
    Inherits System.Windows.Forms.Form

    Private Sub A_SAVE_Click(sender As Object, e As EventArgs) Handles A_SAVE.Click
        SaveTeam(vraw, Visitorteam, My.Settings.TraderAInitialSave)
    End Sub

    Private Sub B_SAVE_Click(sender As Object, e As EventArgs) Handles B_SAVE.Click
        SaveTeam(hraw, Hometeam, My.Settings.TraderBInitialSave)
    End Sub

    Private Sub BACKBUTTON_Click(sender As Object, e As EventArgs) Handles BACKBUTTON.Click
        If MsgBox("Are you sure you want to return to the main menu?", vbYesNo, "PELNORIX Pro Basketball") = MsgBoxResult.Yes Then
            Intro.Show()
            Dispose()
        End If
    End Sub

    ' Application.Exit lets the program end through its start, which saves My.Settings.
    Private Sub EXITBUTTON_Click(sender As Object, e As EventArgs) Handles EXITBUTTON.Click
        If MsgBox("Are you sure you want to exit?", vbYesNo, "PELNORIX Pro Basketball") = MsgBoxResult.Yes Then
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Writes one team in the layout the developer saves. The player fields (22-153 and 160-195)
    ''' are taken from the grid as trades and pastes left it; grid column 2 holds no field. Every
    ''' other field, a third jersey after 197 included, is written as loaded; a file of 196 or
    ''' 197 fields gets the last two empty, as in the developer. The chosen folder is kept in the
    ''' setting passed in.
    ''' </summary>
    Private Sub SaveTeam(ByRef raw() As String, grid As DataGridView, ByRef InitialSave As String)
        Dim savefile As New SaveFileDialog()
        savefile.FileName = raw(0)
        savefile.InitialDirectory = InitialSave
        savefile.Filter = "PELNORIX Basketball Team files (*.pelnorix)|*.pelnorix"
        savefile.RestoreDirectory = True
        If savefile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            InitialSave = Path.GetDirectoryName(savefile.FileName)
            If UBound(raw) < 197 Then ReDim Preserve raw(197)
            For k = 0 To 11
                For j = 0 To 10
                    raw(22 + 11 * k + j) = grid(If(j < 2, j, j + 1), k).Value
                Next
                For j = 0 To 2
                    raw(160 + 3 * k + j) = grid(12 + j, k).Value
                Next
            Next
            Using sw As New StreamWriter(savefile.FileName, False)
                sw.WriteLine(String.Join(",", raw, 0, 4) & ",")
                For n = 4 To 19 Step 3
                    sw.WriteLine(String.Join(",", raw, n, 3) & ",")
                Next
                For n = 22 To 143 Step 11
                    sw.WriteLine(String.Join(",", raw, n, 11) & ",")
                Next
                sw.WriteLine(String.Join(",", raw, 154, 5) & ",")
                sw.WriteLine(raw(159) & ",")
                For n = 160 To 193 Step 3
                    sw.WriteLine(String.Join(",", raw, n, 3) & ",")
                Next
                sw.WriteLine(String.Join(",", raw, 196, UBound(raw) - 195))
            End Using
            MessageBox.Show("Your team has been saved successfully.")
        End If
    End Sub
End Class
