' Keeps each numbered player row of the form in step with that row's games (GPn) and minutes
' (MINn) boxes. Each handler reads both boxes of its row and screens out empty, zero and small
' game counts by exact text. It then divides minutes by games through MinutesPerGame and shows the
' row's twelve stat boxes only when the average is above 15.9. A shared Disclaimer label is hidden
' as soon as any row shows, and it is shown again once all twelve FGM boxes are hidden, so FGM
' tells whether its whole row is showing. Every handler ends by calling tryDevelop, after the
' row's visibility has settled.
Partial Public Class Developer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each change to GP9's text, whether typed or set in code, and judges row 9 from both
    ''' GP9 and MIN9, so the row ends the same whichever of the two boxes was edited last.
    ''' </summary>
    Private Sub GP9_TextChanged(sender As Object, e As EventArgs) Handles GP9.TextChanged
        ' The guard compares exact strings, so only the literal texts "", "0", "1", "2" and "3"
        ' for games and "" and "0" for minutes fall to the Else branch; a text such as "03" or
        ' "00" goes on to MinutesPerGame instead. For example, GP9 "3" with MIN9 "100" is turned
        ' away here even though 100 / 3 is about 33.3.
        If GP9.Text <> "" And GP9.Text <> "0" And GP9.Text <> "1" And GP9.Text <> "2" And GP9.Text <> "3" And MIN9.Text <> "" And MIN9.Text <> "0" Then
            ' Text that is not a number, or zero games, counts as 0 minutes per game. CInt rounds
            ' decimal text to the nearest even integer. The / operator divides as Double, so 63
            ' minutes over 4 games is 15.75 and stays hidden, while 64 over 4 is 16.0 and shows.
            ' At 10 games, 159 minutes gives exactly 15.9, which is not greater, so 160 is the
            ' least that shows.
            If MinutesPerGame(MIN9.Text, GP9.Text) > 15.9 Then
                ' All twelve boxes of row 9 are set together in every branch, which lets FGM9
                ' alone tell the Disclaimer tests below whether row 9 is showing.
                FGM9.Visible = True
                FGA9.Visible = True
                THREEM9.Visible = True
                THREEA9.Visible = True
                FTM9.Visible = True
                FTA9.Visible = True
                REB9.Visible = True
                ASSIST9.Visible = True
                STEAL9.Visible = True
                BLOCK9.Visible = True
                FOUL9.Visible = True
                PPG9.Visible = True
                ' One showing row is enough to hide the Disclaimer, so it is set without looking
                ' at the other rows.
                Disclaimer.Visible = False
            Else
                ' Reached when the guard passes but the average is 15.9 or less, or MinutesPerGame
                ' returned 0. For example, GP9 "abc" with MIN9 "200" passes the guard, the cast
                ' fails, 0 comes back, and the row is hidden.
                FGM9.Visible = False
                FGA9.Visible = False
                THREEM9.Visible = False
                THREEA9.Visible = False
                FTM9.Visible = False
                FTA9.Visible = False
                REB9.Visible = False
                ASSIST9.Visible = False
                STEAL9.Visible = False
                BLOCK9.Visible = False
                FOUL9.Visible = False
                PPG9.Visible = False
                ' FGM9 was set False just above, so this test turns on the other eleven rows: the
                ' Disclaimer comes back only when none of them is showing, and it is otherwise
                ' left as it was.
                If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                    Disclaimer.Visible = True
                End If
            End If
        Else
            ' Same hiding as the inner Else, reached when the guard rejects the texts before any
            ' division, e.g. GP9 "2" with MIN9 "90".
            FGM9.Visible = False
            FGA9.Visible = False
            THREEM9.Visible = False
            THREEA9.Visible = False
            FTM9.Visible = False
            FTA9.Visible = False
            REB9.Visible = False
            ASSIST9.Visible = False
            STEAL9.Visible = False
            BLOCK9.Visible = False
            FOUL9.Visible = False
            PPG9.Visible = False
            ' The all-rows check is repeated here so the Disclaimer reappears when this rejection
            ' hides the last row that was showing.
            If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                Disclaimer.Visible = True
            End If
        End If
        ' Called last, once the row's boxes are shown or hidden, so it sees this edit.
        tryDevelop()
    End Sub

    ''' <summary>
    ''' Applies the GP9 handler's rules to row 10, reading GP10 and MIN10 together.
    ''' </summary>
    Private Sub GP10_TextChanged(sender As Object, e As EventArgs) Handles GP10.TextChanged
        ' Example: GP10 "4" with MIN10 "100" passes all seven comparisons and goes on to 100 / 4 =
        ' 25.
        If GP10.Text <> "" And GP10.Text <> "0" And GP10.Text <> "1" And GP10.Text <> "2" And GP10.Text <> "3" And MIN10.Text <> "" And MIN10.Text <> "0" Then
            ' With GP10 "5", MIN10 "80" gives 16.0 and shows the row, while "79" gives 15.8 and
            ' hides it.
            If MinutesPerGame(MIN10.Text, GP10.Text) > 15.9 Then
                FGM10.Visible = True
                FGA10.Visible = True
                THREEM10.Visible = True
                THREEA10.Visible = True
                FTM10.Visible = True
                FTA10.Visible = True
                REB10.Visible = True
                ASSIST10.Visible = True
                STEAL10.Visible = True
                BLOCK10.Visible = True
                FOUL10.Visible = True
                PPG10.Visible = True
                ' Hiding the Disclaimer here does not depend on which other rows are showing.
                Disclaimer.Visible = False
            Else
                FGM10.Visible = False
                FGA10.Visible = False
                THREEM10.Visible = False
                THREEA10.Visible = False
                FTM10.Visible = False
                FTA10.Visible = False
                REB10.Visible = False
                ASSIST10.Visible = False
                STEAL10.Visible = False
                BLOCK10.Visible = False
                FOUL10.Visible = False
                PPG10.Visible = False
                ' FGM10 is already False at this point, so only rows 1 to 9, 11 and 12 decide
                ' whether the Disclaimer returns.
                If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                    Disclaimer.Visible = True
                End If
            End If
        Else
            ' For example, clearing GP10 while MIN10 holds "300" lands here and hides row 10
            ' without calling MinutesPerGame.
            FGM10.Visible = False
            FGA10.Visible = False
            THREEM10.Visible = False
            THREEA10.Visible = False
            FTM10.Visible = False
            FTA10.Visible = False
            REB10.Visible = False
            ASSIST10.Visible = False
            STEAL10.Visible = False
            BLOCK10.Visible = False
            FOUL10.Visible = False
            PPG10.Visible = False
            If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                Disclaimer.Visible = True
            End If
        End If
        ' Called last, once the row's boxes are shown or hidden, so it sees this edit.
        tryDevelop()
    End Sub

    ''' <summary>
    ''' Applies the same rules to row 11 when GP11 changes.
    ''' </summary>
    Private Sub GP11_TextChanged(sender As Object, e As EventArgs) Handles GP11.TextChanged
        ' MIN11 "00" passes this guard, but CInt gives 0 and 0 divided by any nonzero game count
        ' is 0, so the row hides just as it would for "0".
        If GP11.Text <> "" And GP11.Text <> "0" And GP11.Text <> "1" And GP11.Text <> "2" And GP11.Text <> "3" And MIN11.Text <> "" And MIN11.Text <> "0" Then
            ' GP11 "-5" passes the guard, since only "0" to "3" are excluded; MIN11 "100" then
            ' gives -20, which is never above 15.9, so the row hides.
            If MinutesPerGame(MIN11.Text, GP11.Text) > 15.9 Then
                FGM11.Visible = True
                FGA11.Visible = True
                THREEM11.Visible = True
                THREEA11.Visible = True
                FTM11.Visible = True
                FTA11.Visible = True
                REB11.Visible = True
                ASSIST11.Visible = True
                STEAL11.Visible = True
                BLOCK11.Visible = True
                FOUL11.Visible = True
                PPG11.Visible = True
                ' Setting this False leaves the other rows' FGM boxes free to bring the Disclaimer
                ' back later through their own hide paths.
                Disclaimer.Visible = False
            Else
                FGM11.Visible = False
                FGA11.Visible = False
                THREEM11.Visible = False
                THREEA11.Visible = False
                FTM11.Visible = False
                FTA11.Visible = False
                REB11.Visible = False
                ASSIST11.Visible = False
                STEAL11.Visible = False
                BLOCK11.Visible = False
                FOUL11.Visible = False
                PPG11.Visible = False
                ' The Disclaimer is shown only if every FGM box is hidden, row 11's included after
                ' the line above.
                If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                    Disclaimer.Visible = True
                End If
            End If
        Else
            ' Row 11 hides here whenever either box holds one of the excluded exact texts.
            FGM11.Visible = False
            FGA11.Visible = False
            THREEM11.Visible = False
            THREEA11.Visible = False
            FTM11.Visible = False
            FTA11.Visible = False
            REB11.Visible = False
            ASSIST11.Visible = False
            STEAL11.Visible = False
            BLOCK11.Visible = False
            FOUL11.Visible = False
            PPG11.Visible = False
            If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                Disclaimer.Visible = True
            End If
        End If
        ' tryDevelop runs on every path through this handler, after the shows and hides above.
        tryDevelop()
    End Sub

    ''' <summary>
    ''' Applies the same rules to row 12 when GP12 changes.
    ''' </summary>
    Private Sub GP12_TextChanged(sender As Object, e As EventArgs) Handles GP12.TextChanged
        ' GP12 "0.4" is not the literal "0" and passes, but CInt rounds it to 0 and MinutesPerGame
        ' returns 0 through its zero-games check, so the row hides.
        If GP12.Text <> "" And GP12.Text <> "0" And GP12.Text <> "1" And GP12.Text <> "2" And GP12.Text <> "3" And MIN12.Text <> "" And MIN12.Text <> "0" Then
            ' With GP12 "20", MIN12 "320" gives 16.0 and shows the row; "318" gives 15.9, which is
            ' not greater, and hides it.
            If MinutesPerGame(MIN12.Text, GP12.Text) > 15.9 Then
                FGM12.Visible = True
                FGA12.Visible = True
                THREEM12.Visible = True
                THREEA12.Visible = True
                FTM12.Visible = True
                FTA12.Visible = True
                REB12.Visible = True
                ASSIST12.Visible = True
                STEAL12.Visible = True
                BLOCK12.Visible = True
                FOUL12.Visible = True
                PPG12.Visible = True
                ' Once any row shows, the Disclaimer stays hidden until a hide path finds all
                ' twelve FGM boxes hidden.
                Disclaimer.Visible = False
            Else
                FGM12.Visible = False
                FGA12.Visible = False
                THREEM12.Visible = False
                THREEA12.Visible = False
                FTM12.Visible = False
                FTA12.Visible = False
                REB12.Visible = False
                ASSIST12.Visible = False
                STEAL12.Visible = False
                BLOCK12.Visible = False
                FOUL12.Visible = False
                PPG12.Visible = False
                ' Row 12's FGM is False by now, so the result rests on rows 1 to 11.
                If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                    Disclaimer.Visible = True
                End If
            End If
        Else
            ' Rejected texts hide row 12 exactly as a low average does, so both outcomes look the
            ' same on the form.
            FGM12.Visible = False
            FGA12.Visible = False
            THREEM12.Visible = False
            THREEA12.Visible = False
            FTM12.Visible = False
            FTA12.Visible = False
            REB12.Visible = False
            ASSIST12.Visible = False
            STEAL12.Visible = False
            BLOCK12.Visible = False
            FOUL12.Visible = False
            PPG12.Visible = False
            If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                Disclaimer.Visible = True
            End If
        End If
        ' tryDevelop is called after row 12's visibility is final.
        tryDevelop()
    End Sub

    ''' <summary>
    ''' Handles edits to row 1's minutes box, and reads GP1 as well, so the test matches the games
    ''' handlers'.
    ''' </summary>
    Private Sub MIN1_TextChanged(sender As Object, e As EventArgs) Handles MIN1.TextChanged
        ' Typing MIN1 while GP1 is still empty fails the guard, so row 1 stays hidden at this
        ' point.
        If GP1.Text <> "" And GP1.Text <> "0" And GP1.Text <> "1" And GP1.Text <> "2" And GP1.Text <> "3" And MIN1.Text <> "" And MIN1.Text <> "0" Then
            ' GP1 "10" with MIN1 "159.5": CInt rounds 159.5 to the even 160, and 160 / 10 = 16.0
            ' shows the row.
            If MinutesPerGame(MIN1.Text, GP1.Text) > 15.9 Then
                FGM1.Visible = True
                FGA1.Visible = True
                THREEM1.Visible = True
                THREEA1.Visible = True
                FTM1.Visible = True
                FTA1.Visible = True
                REB1.Visible = True
                ASSIST1.Visible = True
                STEAL1.Visible = True
                BLOCK1.Visible = True
                FOUL1.Visible = True
                PPG1.Visible = True
                ' Showing row 1 hides the Disclaimer even if it was the only row showing before.
                Disclaimer.Visible = False
            Else
                FGM1.Visible = False
                FGA1.Visible = False
                THREEM1.Visible = False
                THREEA1.Visible = False
                FTM1.Visible = False
                FTA1.Visible = False
                REB1.Visible = False
                ASSIST1.Visible = False
                STEAL1.Visible = False
                BLOCK1.Visible = False
                FOUL1.Visible = False
                PPG1.Visible = False
                ' FGM1 was just hidden, so rows 2 to 12 decide whether the Disclaimer returns.
                If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                    Disclaimer.Visible = True
                End If
            End If
        Else
            ' For example, MIN1 "0" lands here and hides row 1 with no division.
            FGM1.Visible = False
            FGA1.Visible = False
            THREEM1.Visible = False
            THREEA1.Visible = False
            FTM1.Visible = False
            FTA1.Visible = False
            REB1.Visible = False
            ASSIST1.Visible = False
            STEAL1.Visible = False
            BLOCK1.Visible = False
            FOUL1.Visible = False
            PPG1.Visible = False
            If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                Disclaimer.Visible = True
            End If
        End If
        ' Called last, once the row's boxes are shown or hidden, so it sees this edit.
        tryDevelop()
    End Sub

    ''' <summary>
    ''' Row 2's minutes handler, with the same guard, threshold and Disclaimer rules.
    ''' </summary>
    Private Sub MIN2_TextChanged(sender As Object, e As EventArgs) Handles MIN2.TextChanged
        ' Example: GP2 "8" with MIN2 "120" passes and gives 15.0, which hides the row.
        If GP2.Text <> "" And GP2.Text <> "0" And GP2.Text <> "1" And GP2.Text <> "2" And GP2.Text <> "3" And MIN2.Text <> "" And MIN2.Text <> "0" Then
            ' At 8 games, MIN2 "128" is the least whole number that shows, giving 16.0, since
            ' "127" gives 15.875.
            If MinutesPerGame(MIN2.Text, GP2.Text) > 15.9 Then
                FGM2.Visible = True
                FGA2.Visible = True
                THREEM2.Visible = True
                THREEA2.Visible = True
                FTM2.Visible = True
                FTA2.Visible = True
                REB2.Visible = True
                ASSIST2.Visible = True
                STEAL2.Visible = True
                BLOCK2.Visible = True
                FOUL2.Visible = True
                PPG2.Visible = True
                Disclaimer.Visible = False
            Else
                FGM2.Visible = False
                FGA2.Visible = False
                THREEM2.Visible = False
                THREEA2.Visible = False
                FTM2.Visible = False
                FTA2.Visible = False
                REB2.Visible = False
                ASSIST2.Visible = False
                STEAL2.Visible = False
                BLOCK2.Visible = False
                FOUL2.Visible = False
                PPG2.Visible = False
                ' This check runs only on a hide path, so the Disclaimer never reappears while any
                ' FGM box is still showing.
                If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                    Disclaimer.Visible = True
                End If
            End If
        Else
            FGM2.Visible = False
            FGA2.Visible = False
            THREEM2.Visible = False
            THREEA2.Visible = False
            FTM2.Visible = False
            FTA2.Visible = False
            REB2.Visible = False
            ASSIST2.Visible = False
            STEAL2.Visible = False
            BLOCK2.Visible = False
            FOUL2.Visible = False
            PPG2.Visible = False
            If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                Disclaimer.Visible = True
            End If
        End If
        ' tryDevelop follows every change to MIN2, whichever branch ran.
        tryDevelop()
    End Sub

    ''' <summary>
    ''' Row 3's minutes handler, same rules.
    ''' </summary>
    Private Sub MIN3_TextChanged(sender As Object, e As EventArgs) Handles MIN3.TextChanged
        ' GP3 "10" with MIN3 "x" passes the guard; the minutes cast fails, MinutesPerGame returns
        ' 0, and the row hides.
        If GP3.Text <> "" And GP3.Text <> "0" And GP3.Text <> "1" And GP3.Text <> "2" And GP3.Text <> "3" And MIN3.Text <> "" And MIN3.Text <> "0" Then
            If MinutesPerGame(MIN3.Text, GP3.Text) > 15.9 Then
                FGM3.Visible = True
                FGA3.Visible = True
                THREEM3.Visible = True
                THREEA3.Visible = True
                FTM3.Visible = True
                FTA3.Visible = True
                REB3.Visible = True
                ASSIST3.Visible = True
                STEAL3.Visible = True
                BLOCK3.Visible = True
                FOUL3.Visible = True
                PPG3.Visible = True
                Disclaimer.Visible = False
            Else
                FGM3.Visible = False
                FGA3.Visible = False
                THREEM3.Visible = False
                THREEA3.Visible = False
                FTM3.Visible = False
                FTA3.Visible = False
                REB3.Visible = False
                ASSIST3.Visible = False
                STEAL3.Visible = False
                BLOCK3.Visible = False
                FOUL3.Visible = False
                PPG3.Visible = False
                ' The Disclaimer returns only when no row at all is showing.
                If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                    Disclaimer.Visible = True
                End If
            End If
        Else
            FGM3.Visible = False
            FGA3.Visible = False
            THREEM3.Visible = False
            THREEA3.Visible = False
            FTM3.Visible = False
            FTA3.Visible = False
            REB3.Visible = False
            ASSIST3.Visible = False
            STEAL3.Visible = False
            BLOCK3.Visible = False
            FOUL3.Visible = False
            PPG3.Visible = False
            If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                Disclaimer.Visible = True
            End If
        End If
        ' tryDevelop runs once the row's visibility is settled.
        tryDevelop()
    End Sub

    ''' <summary>
    ''' Row 4's minutes handler, same rules.
    ''' </summary>
    Private Sub MIN4_TextChanged(sender As Object, e As EventArgs) Handles MIN4.TextChanged
        If GP4.Text <> "" And GP4.Text <> "0" And GP4.Text <> "1" And GP4.Text <> "2" And GP4.Text <> "3" And MIN4.Text <> "" And MIN4.Text <> "0" Then
            ' GP4 "6" with MIN4 "100" gives about 16.67, which shows the row.
            If MinutesPerGame(MIN4.Text, GP4.Text) > 15.9 Then
                FGM4.Visible = True
                FGA4.Visible = True
                THREEM4.Visible = True
                THREEA4.Visible = True
                FTM4.Visible = True
                FTA4.Visible = True
                REB4.Visible = True
                ASSIST4.Visible = True
                STEAL4.Visible = True
                BLOCK4.Visible = True
                FOUL4.Visible = True
                PPG4.Visible = True
                Disclaimer.Visible = False
            Else
                FGM4.Visible = False
                FGA4.Visible = False
                THREEM4.Visible = False
                THREEA4.Visible = False
                FTM4.Visible = False
                FTA4.Visible = False
                REB4.Visible = False
                ASSIST4.Visible = False
                STEAL4.Visible = False
                BLOCK4.Visible = False
                FOUL4.Visible = False
                PPG4.Visible = False
                ' FGM4 is already False here, so the other rows decide.
                If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                    Disclaimer.Visible = True
                End If
            End If
        Else
            FGM4.Visible = False
            FGA4.Visible = False
            THREEM4.Visible = False
            THREEA4.Visible = False
            FTM4.Visible = False
            FTA4.Visible = False
            REB4.Visible = False
            ASSIST4.Visible = False
            STEAL4.Visible = False
            BLOCK4.Visible = False
            FOUL4.Visible = False
            PPG4.Visible = False
            If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                Disclaimer.Visible = True
            End If
        End If
        tryDevelop()
    End Sub

    ''' <summary>
    ''' Row 5's minutes handler, same rules.
    ''' </summary>
    Private Sub MIN5_TextChanged(sender As Object, e As EventArgs) Handles MIN5.TextChanged
        If GP5.Text <> "" And GP5.Text <> "0" And GP5.Text <> "1" And GP5.Text <> "2" And GP5.Text <> "3" And MIN5.Text <> "" And MIN5.Text <> "0" Then
            ' GP5 "4" with MIN5 "63.6": CInt gives 64, and 64 / 4 = 16.0 shows the row.
            If MinutesPerGame(MIN5.Text, GP5.Text) > 15.9 Then
                FGM5.Visible = True
                FGA5.Visible = True
                THREEM5.Visible = True
                THREEA5.Visible = True
                FTM5.Visible = True
                FTA5.Visible = True
                REB5.Visible = True
                ASSIST5.Visible = True
                STEAL5.Visible = True
                BLOCK5.Visible = True
                FOUL5.Visible = True
                PPG5.Visible = True
                Disclaimer.Visible = False
            Else
                FGM5.Visible = False
                FGA5.Visible = False
                THREEM5.Visible = False
                THREEA5.Visible = False
                FTM5.Visible = False
                FTA5.Visible = False
                REB5.Visible = False
                ASSIST5.Visible = False
                STEAL5.Visible = False
                BLOCK5.Visible = False
                FOUL5.Visible = False
                PPG5.Visible = False
                ' The Disclaimer returns only once every row's FGM box is hidden.
                If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                    Disclaimer.Visible = True
                End If
            End If
        Else
            FGM5.Visible = False
            FGA5.Visible = False
            THREEM5.Visible = False
            THREEA5.Visible = False
            FTM5.Visible = False
            FTA5.Visible = False
            REB5.Visible = False
            ASSIST5.Visible = False
            STEAL5.Visible = False
            BLOCK5.Visible = False
            FOUL5.Visible = False
            PPG5.Visible = False
            If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                Disclaimer.Visible = True
            End If
        End If
        tryDevelop()
    End Sub

    ''' <summary>
    ''' Row 6's minutes handler, same rules.
    ''' </summary>
    Private Sub MIN6_TextChanged(sender As Object, e As EventArgs) Handles MIN6.TextChanged
        If GP6.Text <> "" And GP6.Text <> "0" And GP6.Text <> "1" And GP6.Text <> "2" And GP6.Text <> "3" And MIN6.Text <> "" And MIN6.Text <> "0" Then
            ' GP6 "12" with MIN6 "192" gives exactly 16.0, which shows the row; "191" gives about
            ' 15.92, which also shows it.
            If MinutesPerGame(MIN6.Text, GP6.Text) > 15.9 Then
                FGM6.Visible = True
                FGA6.Visible = True
                THREEM6.Visible = True
                THREEA6.Visible = True
                FTM6.Visible = True
                FTA6.Visible = True
                REB6.Visible = True
                ASSIST6.Visible = True
                STEAL6.Visible = True
                BLOCK6.Visible = True
                FOUL6.Visible = True
                PPG6.Visible = True
                Disclaimer.Visible = False
            Else
                FGM6.Visible = False
                FGA6.Visible = False
                THREEM6.Visible = False
                THREEA6.Visible = False
                FTM6.Visible = False
                FTA6.Visible = False
                REB6.Visible = False
                ASSIST6.Visible = False
                STEAL6.Visible = False
                BLOCK6.Visible = False
                FOUL6.Visible = False
                PPG6.Visible = False
                ' Rows other than 6 decide here, since FGM6 was just hidden.
                If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                    Disclaimer.Visible = True
                End If
            End If
        Else
            FGM6.Visible = False
            FGA6.Visible = False
            THREEM6.Visible = False
            THREEA6.Visible = False
            FTM6.Visible = False
            FTA6.Visible = False
            REB6.Visible = False
            ASSIST6.Visible = False
            STEAL6.Visible = False
            BLOCK6.Visible = False
            FOUL6.Visible = False
            PPG6.Visible = False
            If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                Disclaimer.Visible = True
            End If
        End If
        ' tryDevelop runs last on every path, as in each handler above.
        tryDevelop()
    End Sub

    ''' <summary>
    ''' Returns minutes per game from the two texts, or 0 when either text is not a number or the
    ''' games count is zero.
    ''' </summary>
    Private Function MinutesPerGame(minutesText As String, gamesText As String) As Double
        ' One Try covers both casts, so a bad games text and a bad minutes text both come back as
        ' 0.
        Try
            ' Games is converted first, so a games text that is not a number returns 0 before the
            ' minutes text is read.
            Dim games As Integer = CInt(gamesText)
            ' The / operator on two Integers yields a Double, so dividing by zero would not throw.
            ' It would give Infinity for positive minutes, or NaN for 0 / 0, and Infinity is
            ' greater than 15.9, so the row would show; returning 0 keeps it hidden.
            If games = 0 Then
                Return 0
            End If
            ' The quotient is not rounded. For example, 100 / 6 returns about 16.67, and the
            ' caller compares that value directly with 15.9.
            Return CInt(minutesText) / games
        Catch ex As InvalidCastException
            ' CInt raises InvalidCastException for text such as "abc" or "12x". Returning 0 keeps
            ' the caller's test above 15.9 false, so the row hides instead of the handler
            ' stopping.
            Return 0
        End Try
    End Function

End Class
