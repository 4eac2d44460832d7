' Filters keystrokes in the thirteen row-12 entry boxes down to digits and backspace. For rows 1
' through 8, it shows or hides each row's twelve stat boxes whenever that row's GP box changes.
' Each GP handler reads the row's GP and MIN text and turns away blank, zero and a few small game
' counts. Otherwise it asks MinutesPerGame for a figure that must exceed 15.9 to reveal the row.
' The Disclaimer label is shared by all rows: revealing any row hides it, and closing a row brings
' it back only when the FGM box of every row from 1 to 12 reads as hidden. Each GP handler ends
' with tryDevelop, after the row's visibility and the disclaimer are settled.
Partial Public Class Developer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets only backspace and the digits 0 to 9 into MIN12 and swallows any other typed character.
    ''' The same filter is repeated in each of the thirteen row-12 handlers below, so a change to
    ''' the allowed keys has to be made in every one of them.
    ''' </summary>
    Private Sub MIN12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MIN12.KeyPress

        ' Character code 8 is backspace. It skips the digit test so the user can still delete.
        If Not (Asc(e.KeyChar) = 8) Then
            ' Codes 48 to 57 are the ASCII digits '0' to '9'. A minus sign, decimal point or space
            ' falls outside this range, so only non-negative whole numbers can be typed.
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                ' Replacing the character with Chr(0) and setting Handled to True both keep the
                ' keystroke out of the box's text.
                e.KeyChar = Chr(0)
                e.Handled = True
            End If
        End If


    End Sub

    ''' <summary>
    ''' Same digit-and-backspace filter as MIN12, applied to FGM12.
    ''' </summary>
    Private Sub FGM12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FGM12.KeyPress

        If Not (Asc(e.KeyChar) = 8) Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = Chr(0)
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same filter for FGA12. Only whole counts can be typed, so entering a value here never
    ''' produces a fraction.
    ''' </summary>
    Private Sub FGA12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FGA12.KeyPress

        If Not (Asc(e.KeyChar) = 8) Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = Chr(0)
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' THREEM12 gets the identical filter. Pressing a letter key leaves the box unchanged.
    ''' </summary>
    Private Sub THREEM12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles THREEM12.KeyPress

        If Not (Asc(e.KeyChar) = 8) Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = Chr(0)
                e.Handled = True
            End If
        End If

    End Sub

    Private Sub THREEA12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles THREEA12.KeyPress

        If Not (Asc(e.KeyChar) = 8) Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = Chr(0)
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same filter for FTM12. The two nested tests let backspace through before any digit check
    ''' runs.
    ''' </summary>
    Private Sub FTM12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FTM12.KeyPress

        If Not (Asc(e.KeyChar) = 8) Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = Chr(0)
                e.Handled = True
            End If
        End If

    End Sub

    Private Sub FTA12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FTA12.KeyPress

        If Not (Asc(e.KeyChar) = 8) Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = Chr(0)
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' REB12 uses the same keystroke rule as the other row-12 boxes.
    ''' </summary>
    Private Sub REB12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles REB12.KeyPress

        If Not (Asc(e.KeyChar) = 8) Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = Chr(0)
                e.Handled = True
            End If
        End If

    End Sub

    Private Sub ASSIST12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ASSIST12.KeyPress

        If Not (Asc(e.KeyChar) = 8) Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = Chr(0)
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same filter for STEAL12. Keep it matching the other twelve handlers if the allowed
    ''' characters change.
    ''' </summary>
    Private Sub STEAL12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles STEAL12.KeyPress

        If Not (Asc(e.KeyChar) = 8) Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = Chr(0)
                e.Handled = True
            End If
        End If

    End Sub

    Private Sub BLOCK12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BLOCK12.KeyPress

        If Not (Asc(e.KeyChar) = 8) Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = Chr(0)
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' FOUL12 accepts only digits and backspace, like the rest of row 12.
    ''' </summary>
    Private Sub FOUL12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FOUL12.KeyPress

        If Not (Asc(e.KeyChar) = 8) Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = Chr(0)
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' PPG12 uses the same filter, so a per-game figure with a fraction such as 12.5 cannot be
    ''' typed. The '.' key is refused.
    ''' </summary>
    Private Sub PPG12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PPG12.KeyPress

        If Not (Asc(e.KeyChar) = 8) Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = Chr(0)
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Re-decides whether row 1's twelve stat boxes appear. The Handles clause ties it only to
    ''' GP1's TextChanged. MIN1 is read here, but its own edits are not wired to this handler
    ''' through that clause.
    ''' </summary>
    Private Sub GP1_TextChanged(sender As Object, e As EventArgs) Handles GP1.TextChanged

        ' The game count is compared as text, not as a number. Only the exact strings "", "0",
        ' "1", "2" and "3" are turned away here, and MIN1 must be neither empty nor "0". Text
        ' that still is not a number, or zero games such as "00", counts as 0 minutes per game.
        If Not (GP1.Text = "") And
            Not (GP1.Text = "0") And
            Not (GP1.Text = "1") And
            Not (GP1.Text = "2") And
            Not (GP1.Text = "3") And
            Not (MIN1.Text = "") And
            Not (MIN1.Text = "0") Then
            ' The comparison is strict. A result of 16 reveals the row, while exactly 15.9 or
            ' anything lower keeps it closed.
            If MinutesPerGame(MIN1.Text, GP1.Text) > 15.9 Then
                ' All twelve boxes of the row are switched together, so the row is either fully
                ' shown or fully hidden.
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
                ' One open row is enough to hide the shared disclaimer, whatever the other rows
                ' show.
                Disclaimer.Visible = False
            Else
                ' Hides the same twelve boxes as the outer Else, so the two lists must be kept in
                ' step.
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

                ' Each FGM box stands for its whole row, because these handlers always toggle a
                ' row's boxes together. FGM1 was just set False, so the test really asks whether
                ' rows 2 to 12 are also closed. If any of them is still open, the disclaimer keeps
                ' its current state. Control.Visible reports whether a box is actually displayed,
                ' so while the form itself is not on screen every FGM box reads False and this
                ' test passes.
                If (FGM1.Visible = False And
                    FGM2.Visible = False And
                    FGM3.Visible = False And
                    FGM4.Visible = False And
                    FGM5.Visible = False And
                    FGM6.Visible = False And
                    FGM7.Visible = False And
                    FGM8.Visible = False And
                    FGM9.Visible = False And
                    FGM10.Visible = False And
                    FGM11.Visible = False And
                    FGM12.Visible = False) Then

                    ' Shown only when no row is open, so it reappears as the last open row closes.
                    Disclaimer.Visible = True

                End If
            End If

        Else
            ' Reached when GP1 or MIN1 fails the text test, for example GP1 of "2" or MIN1 of "0".
            ' The row closes without calling MinutesPerGame, so that call never receives these
            ' rejected or blank values from this handler.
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

            ' Repeats the all-rows check because this path can also close the last open row.
            If (FGM1.Visible = False And
                FGM2.Visible = False And
                FGM3.Visible = False And
                FGM4.Visible = False And
                FGM5.Visible = False And
                FGM6.Visible = False And
                FGM7.Visible = False And
                FGM8.Visible = False And
                FGM9.Visible = False And
                FGM10.Visible = False And
                FGM11.Visible = False And
                FGM12.Visible = False) Then

                Disclaimer.Visible = True

            End If

        End If
        ' Called last, once the row's boxes are shown or hidden, so it sees this edit.
        tryDevelop()

    End Sub

    ''' <summary>
    ''' Row 2's copy of the row-1 logic, reading GP2 and MIN2 and toggling the row-2 boxes. The text
    ''' rules and the 15.9 cutoff must be changed in every copy together.
    ''' </summary>
    Private Sub GP2_TextChanged(sender As Object, e As EventArgs) Handles GP2.TextChanged

        ' As in row 1, a GP2 of "3" is refused, but "4" or "03" passes this text test and goes on
        ' to MinutesPerGame.
        If Not (GP2.Text = "") And
            Not (GP2.Text = "0") And
            Not (GP2.Text = "1") And
            Not (GP2.Text = "2") And
            Not (GP2.Text = "3") And
            Not (MIN2.Text = "") And
            Not (MIN2.Text = "0") Then
            ' A result above 15.9 opens row 2. For example, 20 opens it and 12 keeps it closed.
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
                ' Hiding the disclaimer here does not depend on any other row.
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

                ' FGM2 is already False at this point, so only the other rows' FGM boxes decide
                ' whether the disclaimer returns.
                If (FGM1.Visible = False And
                    FGM2.Visible = False And
                    FGM3.Visible = False And
                    FGM4.Visible = False And
                    FGM5.Visible = False And
                    FGM6.Visible = False And
                    FGM7.Visible = False And
                    FGM8.Visible = False And
                    FGM9.Visible = False And
                    FGM10.Visible = False And
                    FGM11.Visible = False And
                    FGM12.Visible = False) Then

                    Disclaimer.Visible = True

                End If
            End If

        Else
            ' Closes row 2 without consulting MinutesPerGame when GP2 or MIN2 fails the text test.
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

            If (FGM1.Visible = False And
                    FGM2.Visible = False And
                    FGM3.Visible = False And
                    FGM4.Visible = False And
                    FGM5.Visible = False And
                    FGM6.Visible = False And
                    FGM7.Visible = False And
                    FGM8.Visible = False And
                    FGM9.Visible = False And
                    FGM10.Visible = False And
                    FGM11.Visible = False And
                    FGM12.Visible = False) Then

                Disclaimer.Visible = True

            End If

        End If
        ' Runs after row 2's visibility and the disclaimer are settled, whichever branch was
        ' taken.
        tryDevelop()

    End Sub

    ''' <summary>
    ''' Row 3's copy, driven by GP3 and MIN3. Only the row-3 boxes are switched, and the disclaimer
    ''' is the only state shared with other rows.
    ''' </summary>
    Private Sub GP3_TextChanged(sender As Object, e As EventArgs) Handles GP3.TextChanged

        If Not (GP3.Text = "") And
            Not (GP3.Text = "0") And
            Not (GP3.Text = "1") And
            Not (GP3.Text = "2") And
            Not (GP3.Text = "3") And
            Not (MIN3.Text = "") And
            Not (MIN3.Text = "0") Then
            ' Row 3 opens only for a MinutesPerGame result strictly greater than 15.9.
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
                ' Any open row clears the shared disclaimer.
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

                ' With FGM3 just hidden, rows 1, 2 and 4 to 12 decide whether the disclaimer comes
                ' back.
                If (FGM1.Visible = False And
                    FGM2.Visible = False And
                    FGM3.Visible = False And
                    FGM4.Visible = False And
                    FGM5.Visible = False And
                    FGM6.Visible = False And
                    FGM7.Visible = False And
                    FGM8.Visible = False And
                    FGM9.Visible = False And
                    FGM10.Visible = False And
                    FGM11.Visible = False And
                    FGM12.Visible = False) Then

                    Disclaimer.Visible = True

                End If
            End If

        Else
            ' Row 3 is closed whenever GP3 is blank, "0" to "3", or MIN3 is blank or "0".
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

            If (FGM1.Visible = False And
                    FGM2.Visible = False And
                    FGM3.Visible = False And
                    FGM4.Visible = False And
                    FGM5.Visible = False And
                    FGM6.Visible = False And
                    FGM7.Visible = False And
                    FGM8.Visible = False And
                    FGM9.Visible = False And
                    FGM10.Visible = False And
                    FGM11.Visible = False And
                    FGM12.Visible = False) Then

                Disclaimer.Visible = True

            End If

        End If
        ' Called last so it sees row 3's final visibility.
        tryDevelop()

    End Sub

    ''' <summary>
    ''' Row 4's copy, reading GP4 and MIN4. The text checks run before the numeric one, in the same
    ''' order as the other rows.
    ''' </summary>
    Private Sub GP4_TextChanged(sender As Object, e As EventArgs) Handles GP4.TextChanged

        If Not (GP4.Text = "") And
            Not (GP4.Text = "0") And
            Not (GP4.Text = "1") And
            Not (GP4.Text = "2") And
            Not (GP4.Text = "3") And
            Not (MIN4.Text = "") And
            Not (MIN4.Text = "0") Then
            ' MinutesPerGame is reached only with non-blank GP4 and MIN4 text that is not one of
            ' the refused strings.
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
                ' Opening row 4 hides the disclaimer even if it was shown by an earlier edit to
                ' another row.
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

                ' FGM4 was just set False, so this checks the remaining rows before bringing the
                ' disclaimer back.
                If (FGM1.Visible = False And
                    FGM2.Visible = False And
                    FGM3.Visible = False And
                    FGM4.Visible = False And
                    FGM5.Visible = False And
                    FGM6.Visible = False And
                    FGM7.Visible = False And
                    FGM8.Visible = False And
                    FGM9.Visible = False And
                    FGM10.Visible = False And
                    FGM11.Visible = False And
                    FGM12.Visible = False) Then

                    Disclaimer.Visible = True

                End If
            End If

        Else
            ' Row 4 closes on failed text checks without computing minutes per game.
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

            If (FGM1.Visible = False And
                    FGM2.Visible = False And
                    FGM3.Visible = False And
                    FGM4.Visible = False And
                    FGM5.Visible = False And
                    FGM6.Visible = False And
                    FGM7.Visible = False And
                    FGM8.Visible = False And
                    FGM9.Visible = False And
                    FGM10.Visible = False And
                    FGM11.Visible = False And
                    FGM12.Visible = False) Then

                Disclaimer.Visible = True

            End If

        End If
        ' Runs after row 4 is settled on every path.
        tryDevelop()

    End Sub

    ''' <summary>
    ''' Row 5's copy, reading GP5 and MIN5 and toggling only row-5 boxes plus the shared disclaimer.
    ''' </summary>
    Private Sub GP5_TextChanged(sender As Object, e As EventArgs) Handles GP5.TextChanged

        If Not (GP5.Text = "") And
            Not (GP5.Text = "0") And
            Not (GP5.Text = "1") And
            Not (GP5.Text = "2") And
            Not (GP5.Text = "3") And
            Not (MIN5.Text = "") And
            Not (MIN5.Text = "0") Then
            ' Strictly above 15.9 opens row 5. A result of exactly 15.9 leaves it closed.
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

                ' The disclaimer returns only if every row's FGM box, including the just-hidden
                ' FGM5, reads as hidden.
                If (FGM1.Visible = False And
                    FGM2.Visible = False And
                    FGM3.Visible = False And
                    FGM4.Visible = False And
                    FGM5.Visible = False And
                    FGM6.Visible = False And
                    FGM7.Visible = False And
                    FGM8.Visible = False And
                    FGM9.Visible = False And
                    FGM10.Visible = False And
                    FGM11.Visible = False And
                    FGM12.Visible = False) Then

                    Disclaimer.Visible = True

                End If
            End If

        Else
            ' A GP5 of "1", for example, lands here and closes the row.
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

            If (FGM1.Visible = False And
                    FGM2.Visible = False And
                    FGM3.Visible = False And
                    FGM4.Visible = False And
                    FGM5.Visible = False And
                    FGM6.Visible = False And
                    FGM7.Visible = False And
                    FGM8.Visible = False And
                    FGM9.Visible = False And
                    FGM10.Visible = False And
                    FGM11.Visible = False And
                    FGM12.Visible = False) Then

                Disclaimer.Visible = True

            End If

        End If
        ' Called once row 5 and the disclaimer are final.
        tryDevelop()

    End Sub

    ''' <summary>
    ''' Row 6's copy, driven by GP6 and MIN6.
    ''' </summary>
    Private Sub GP6_TextChanged(sender As Object, e As EventArgs) Handles GP6.TextChanged

        If Not (GP6.Text = "") And
            Not (GP6.Text = "0") And
            Not (GP6.Text = "1") And
            Not (GP6.Text = "2") And
            Not (GP6.Text = "3") And
            Not (MIN6.Text = "") And
            Not (MIN6.Text = "0") Then
            ' Row 6 opens only when the MinutesPerGame result exceeds 15.9.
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
                ' The disclaimer is hidden as soon as row 6 opens.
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

                ' With FGM6 hidden, only the other rows' FGM boxes can keep the disclaimer from
                ' returning.
                If (FGM1.Visible = False And
                    FGM2.Visible = False And
                    FGM3.Visible = False And
                    FGM4.Visible = False And
                    FGM5.Visible = False And
                    FGM6.Visible = False And
                    FGM7.Visible = False And
                    FGM8.Visible = False And
                    FGM9.Visible = False And
                    FGM10.Visible = False And
                    FGM11.Visible = False And
                    FGM12.Visible = False) Then

                    Disclaimer.Visible = True

                End If
            End If

        Else
            ' Closes row 6 when GP6 or MIN6 fails the text test.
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

            If (FGM1.Visible = False And
                    FGM2.Visible = False And
                    FGM3.Visible = False And
                    FGM4.Visible = False And
                    FGM5.Visible = False And
                    FGM6.Visible = False And
                    FGM7.Visible = False And
                    FGM8.Visible = False And
                    FGM9.Visible = False And
                    FGM10.Visible = False And
                    FGM11.Visible = False And
                    FGM12.Visible = False) Then

                Disclaimer.Visible = True

            End If

        End If
        ' Runs after row 6 is settled, on every path.
        tryDevelop()

    End Sub

    ''' <summary>
    ''' Row 7's copy, reading GP7 and MIN7.
    ''' </summary>
    Private Sub GP7_TextChanged(sender As Object, e As EventArgs) Handles GP7.TextChanged

        If Not (GP7.Text = "") And
            Not (GP7.Text = "0") And
            Not (GP7.Text = "1") And
            Not (GP7.Text = "2") And
            Not (GP7.Text = "3") And
            Not (MIN7.Text = "") And
            Not (MIN7.Text = "0") Then
            ' A result above 15.9 reveals the twelve row-7 boxes together.
            If MinutesPerGame(MIN7.Text, GP7.Text) > 15.9 Then
                FGM7.Visible = True
                FGA7.Visible = True
                THREEM7.Visible = True
                THREEA7.Visible = True
                FTM7.Visible = True
                FTA7.Visible = True
                REB7.Visible = True
                ASSIST7.Visible = True
                STEAL7.Visible = True
                BLOCK7.Visible = True
                FOUL7.Visible = True
                PPG7.Visible = True
                Disclaimer.Visible = False
            Else
                FGM7.Visible = False
                FGA7.Visible = False
                THREEM7.Visible = False
                THREEA7.Visible = False
                FTM7.Visible = False
                FTA7.Visible = False
                REB7.Visible = False
                ASSIST7.Visible = False
                STEAL7.Visible = False
                BLOCK7.Visible = False
                FOUL7.Visible = False
                PPG7.Visible = False

                ' Checks all twelve FGM boxes, not just rows 1 to 8, before showing the
                ' disclaimer.
                If (FGM1.Visible = False And
                    FGM2.Visible = False And
                    FGM3.Visible = False And
                    FGM4.Visible = False And
                    FGM5.Visible = False And
                    FGM6.Visible = False And
                    FGM7.Visible = False And
                    FGM8.Visible = False And
                    FGM9.Visible = False And
                    FGM10.Visible = False And
                    FGM11.Visible = False And
                    FGM12.Visible = False) Then

                    Disclaimer.Visible = True

                End If
            End If

        Else
            ' A MIN7 of "0" or blank text lands here, whatever GP7 holds.
            FGM7.Visible = False
            FGA7.Visible = False
            THREEM7.Visible = False
            THREEA7.Visible = False
            FTM7.Visible = False
            FTA7.Visible = False
            REB7.Visible = False
            ASSIST7.Visible = False
            STEAL7.Visible = False
            BLOCK7.Visible = False
            FOUL7.Visible = False
            PPG7.Visible = False

            If (FGM1.Visible = False And
                    FGM2.Visible = False And
                    FGM3.Visible = False And
                    FGM4.Visible = False And
                    FGM5.Visible = False And
                    FGM6.Visible = False And
                    FGM7.Visible = False And
                    FGM8.Visible = False And
                    FGM9.Visible = False And
                    FGM10.Visible = False And
                    FGM11.Visible = False And
                    FGM12.Visible = False) Then

                Disclaimer.Visible = True

            End If

        End If
        ' Called after row 7 is settled.
        tryDevelop()

    End Sub

    ''' <summary>
    ''' Row 8's copy, reading GP8 and MIN8. It follows the same text rules, threshold and disclaimer
    ''' handling as rows 1 to 7.
    ''' </summary>
    Private Sub GP8_TextChanged(sender As Object, e As EventArgs) Handles GP8.TextChanged

        If Not (GP8.Text = "") And
            Not (GP8.Text = "0") And
            Not (GP8.Text = "1") And
            Not (GP8.Text = "2") And
            Not (GP8.Text = "3") And
            Not (MIN8.Text = "") And
            Not (MIN8.Text = "0") Then
            ' Row 8 opens for a MinutesPerGame result strictly above 15.9.
            If MinutesPerGame(MIN8.Text, GP8.Text) > 15.9 Then
                FGM8.Visible = True
                FGA8.Visible = True
                THREEM8.Visible = True
                THREEA8.Visible = True
                FTM8.Visible = True
                FTA8.Visible = True
                REB8.Visible = True
                ASSIST8.Visible = True
                STEAL8.Visible = True
                BLOCK8.Visible = True
                FOUL8.Visible = True
                PPG8.Visible = True
                ' Any open row, including this one, hides the disclaimer.
                Disclaimer.Visible = False
            Else
                FGM8.Visible = False
                FGA8.Visible = False
                THREEM8.Visible = False
                THREEA8.Visible = False
                FTM8.Visible = False
                FTA8.Visible = False
                REB8.Visible = False
                ASSIST8.Visible = False
                STEAL8.Visible = False
                BLOCK8.Visible = False
                FOUL8.Visible = False
                PPG8.Visible = False

                ' FGM8 is False here, so the other rows decide whether the disclaimer returns.
                If (FGM1.Visible = False And
                    FGM2.Visible = False And
                    FGM3.Visible = False And
                    FGM4.Visible = False And
                    FGM5.Visible = False And
                    FGM6.Visible = False And
                    FGM7.Visible = False And
                    FGM8.Visible = False And
                    FGM9.Visible = False And
                    FGM10.Visible = False And
                    FGM11.Visible = False And
                    FGM12.Visible = False) Then

                    Disclaimer.Visible = True

                End If
            End If

        Else
            ' Closes row 8 without calling MinutesPerGame when GP8 or MIN8 fails the text test.
            FGM8.Visible = False
            FGA8.Visible = False
            THREEM8.Visible = False
            THREEA8.Visible = False
            FTM8.Visible = False
            FTA8.Visible = False
            REB8.Visible = False
            ASSIST8.Visible = False
            STEAL8.Visible = False
            BLOCK8.Visible = False
            FOUL8.Visible = False
            PPG8.Visible = False

            If (FGM1.Visible = False And
                    FGM2.Visible = False And
                    FGM3.Visible = False And
                    FGM4.Visible = False And
                    FGM5.Visible = False And
                    FGM6.Visible = False And
                    FGM7.Visible = False And
                    FGM8.Visible = False And
                    FGM9.Visible = False And
                    FGM10.Visible = False And
                    FGM11.Visible = False And
                    FGM12.Visible = False) Then

                Disclaimer.Visible = True

            End If

        End If
        ' Runs after row 8's visibility and the disclaimer are final, whichever branch was taken.
        tryDevelop()

    End Sub

End Class
