' Each copy click sets that side's copy flag, shows a notice, then enables the opposite side's
' paste button, but only while that opposite side's copy button is enabled.
Partial Public Class Trader
    Inherits System.Windows.Forms.Form

    Private Sub A_Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A_Copy.Click
        A_CopyACTIVE = True
        MessageBox.Show(A_name & " has been copied to the clipboard.")
        ' When B_COPY is disabled, B_PASTE keeps its current state; nothing here disables it.
        If B_COPY.Enabled = True Then
            B_PASTE.Enabled = True
        End If
    End Sub
    Private Sub B_COPY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_COPY.Click
        B_CopyACTIVE = True
        MessageBox.Show(B_name & " has been copied to the clipboard.")
        ' Same rule mirrored: A_PASTE changes only when A_Copy is enabled.
        If A_Copy.Enabled = True Then
            A_PASTE.Enabled = True
        End If
    End Sub
End Class
