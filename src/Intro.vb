Partial Public Class Intro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The main menu. Each button opens its screen and hides the menu; the screen's BACK shows
    ''' the menu again.
    ''' </summary>
    Private Sub PlayButton_Click(sender As Object, e As EventArgs) Handles PlayButton.Click
        TeamSelect.Show()
        Hide()
    End Sub

    Private Sub DevelopButton_Click(sender As Object, e As EventArgs) Handles DevelopButton.Click
        Developer.Show()
        Hide()
    End Sub

    Private Sub TradeButton_Click(sender As Object, e As EventArgs) Handles TradeButton.Click
        Trader.Show()
        Hide()
    End Sub

    Private Sub ExitButton_Click(sender As Object, e As EventArgs) Handles ExitButton.Click
        Application.Exit()
    End Sub
End Class
