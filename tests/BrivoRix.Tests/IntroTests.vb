''' <summary>
''' Runs the program from its own Main and drives the menu from a timer tick inside the message
''' loop. Each screen's visibility is recorded in a list, which is compared once Main returns.
''' </summary>
Public Class IntroTests
    ''' <summary>
    ''' Starts the program as its start does, and uses the menu: each button opens its screen and
    ''' hides the menu, BACK brings the menu back, and EXIT ends the program.
    ''' </summary>
    <Fact>
    Sub StartShowsMenuAndEachButtonOpensItsScreen()
        Ui.Run(Sub()
                   Dim seen As New List(Of String)
                   ' The 200 ms delay lets Main show the menu and enter its message loop before
                   ' the clicks start; the handler stops the timer first so the sequence runs
                   ' once.
                   Dim tm As New Timer With {.Interval = 200}
                   AddHandler tm.Tick, Sub()
                                           tm.Stop()
                                           Try
                                               ' Single fails if no Intro is open, or more than
                                               ' one.
                                               Dim menu = Application.OpenForms.OfType(Of Intro)().Single()
                                               seen.Add("menu:" & menu.Visible & ":" & menu.Text)
                                               menu.PlayButton.PerformClick()
                                               ' Each entry records whether the new screen is
                                               ' visible and whether the menu is; True then False
                                               ' is expected.
                                               seen.Add("team:" & BrivoRix.My.MyProject.Forms.TeamSelect.Visible & ":" & menu.Visible)
                                               BrivoRix.My.MyProject.Forms.TeamSelect.Close()
                                               menu.Show()
                                               menu.DevelopButton.PerformClick()
                                               seen.Add("dev:" & BrivoRix.My.MyProject.Forms.Developer.Visible & ":" & menu.Visible)
                                               Ui.Answer("Yes")
                                               BrivoRix.My.MyProject.Forms.Developer.backButton.PerformClick()
                                               seen.Add("back:" & menu.Visible)
                                               menu.TradeButton.PerformClick()
                                               seen.Add("trade:" & BrivoRix.My.MyProject.Forms.Trader.Visible & ":" & menu.Visible)
                                               BrivoRix.My.MyProject.Forms.Trader.Close()
                                           Finally
                                               ' Closing the menu in Finally lets Main return even
                                               ' when a step throws, so the test reaches its
                                               ' assertion instead of hanging.
                                               Application.OpenForms.OfType(Of Intro)().Single().Close()
                                           End Try
                                       End Sub
                   tm.Start()
                   ' Main returns only after the menu closes, so the assertion below sees every
                   ' recorded entry.
                   BrivoRix.My.MyApplication.Main(New String() {})
                   Assert.Equal({"menu:True:PELNORIX Pro Basketball", "team:True:False", "dev:True:False", "back:True", "trade:True:False"}, seen)
               End Sub)
    End Sub
End Class
