' Shows or hides the stat-entry controls for rows 7 through 12, depending on the minutes and games
' typed for each row. Each handler first checks the games and minutes text. If that passes, it
' compares the MinutesPerGame result with 15.9 and shows the row's twelve controls only when the
' result is greater. The shared Disclaimer label is hidden as soon as any row is shown. It comes
' back only when FGM1 through FGM12 are all hidden, so its state depends on rows handled outside
' these handlers too. Every handler ends by calling tryDevelop, after all visibility changes are
' done.
Partial Public Class Developer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Re-evaluates row 7 whenever its minutes text changes; GP7_TextChanged does the same for its
    ''' games. tryDevelop runs after the visibility is set.
    ''' </summary>
    Private Sub MIN7_TextChanged(sender As Object, e As EventArgs) Handles MIN7.TextChanged
        ' Games must be more than three and minutes nonzero. The tests compare exact text, so only
        ' plainly written counts like "3" are caught; empty or "0" games is rejected here, and any
        ' other zero or non-numeric text counts as 0 minutes per game below.
        If GP7.Text <> "" And GP7.Text <> "0" And GP7.Text <> "1" And GP7.Text <> "2" And GP7.Text <> "3" And MIN7.Text <> "" And MIN7.Text <> "0" Then
            ' CInt rounds fractional text to a whole number. The "/" gives a Double, so
            ' the average is not truncated. For example, 64 minutes over 4 games is 16.0 and shows
            ' the line, while 63 over 4 is 15.75 and hides it. The test is strictly greater, so
            ' 159 over 10, exactly 15.9, stays hidden.
            If MinutesPerGame(MIN7.Text, GP7.Text) > 15.9 Then
                ' All twelve row 7 controls are switched together. The disclaimer tests read only
                ' the FGM controls, so FGM7 must stay in step with the rest of its row.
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
                ' No other row needs checking here, because one visible row is enough to hide the
                ' disclaimer.
                Disclaimer.Visible = False
            Else
                ' A low average hides the row even if it was shown before, so lowering the minutes
                ' takes away stat fields that were already revealed. Hiding a control does not
                ' clear any text typed into it.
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
                ' This check runs after FGM7 has been hidden, so row 7 counts as hidden. If it ran
                ' before the hide steps, the disclaimer would stay off when row 7 was the last row
                ' shown. And evaluates all twelve comparisons; the label returns only when none of
                ' the FGM controls is visible.
                If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                    Disclaimer.Visible = True
                End If
            End If
        Else
            ' This branch runs when the text check fails, for example games "2" or minutes cleared
            ' to "". The row is then hidden, just as for a low average, and MinutesPerGame is
            ' never called.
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
            ' This is the same all-rows test as in the low-average branch, and it also follows the
            ' hide steps, so the row 7 change is counted.
            If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                Disclaimer.Visible = True
            End If
        End If
        ' tryDevelop is called on every path, whether the row was shown or hidden, so it always
        ' sees the row's final visibility and the final disclaimer state.
        tryDevelop()
    End Sub

    ''' <summary>
    ''' Row 8 follows the row 7 logic with every control name ending in 8. It runs only when MIN8
    ''' changes, so editing GP8 alone does not re-run this test.
    ''' </summary>
    Private Sub MIN8_TextChanged(sender As Object, e As EventArgs) Handles MIN8.TextChanged
        ' With games "4" and minutes "60" the check passes and the average test follows. With
        ' games "3" or minutes "0" the code goes straight to the hide branch.
        If GP8.Text <> "" And GP8.Text <> "0" And GP8.Text <> "1" And GP8.Text <> "2" And GP8.Text <> "3" And MIN8.Text <> "" And MIN8.Text <> "0" Then
            ' The 15.9 cut-off is written out in each handler, so changing it means editing every
            ' row's copy.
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
                ' The disclaimer is hidden only after all twelve row 8 controls are visible.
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
                ' FGM8 is already hidden at this point, so this reads the other eleven rows. One
                ' shown row anywhere keeps the disclaimer off.
                If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                    Disclaimer.Visible = True
                End If
            End If
        Else
            ' These are the same twelve hide steps as the low-average branch. Any change to one
            ' list has to be made in the other as well.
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
            ' This check follows the hide steps for the same reason as in row 7.
            If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                Disclaimer.Visible = True
            End If
        End If
        ' tryDevelop runs last for row 8 as well, after both the row and the disclaimer are
        ' settled.
        tryDevelop()
    End Sub

    ''' <summary>
    ''' The row 9 handler repeats the pattern with controls ending in 9. Only MIN9 edits start it.
    ''' </summary>
    Private Sub MIN9_TextChanged(sender As Object, e As EventArgs) Handles MIN9.TextChanged
        ' Both the GP9 and the MIN9 text must pass before MinutesPerGame is called. Because And
        ' evaluates every comparison, all seven tests are checked every time.
        If GP9.Text <> "" And GP9.Text <> "0" And GP9.Text <> "1" And GP9.Text <> "2" And GP9.Text <> "3" And MIN9.Text <> "" And MIN9.Text <> "0" Then
            If MinutesPerGame(MIN9.Text, GP9.Text) > 15.9 Then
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
                ' One visible row is enough, so the disclaimer is hidden with no check of the
                ' other rows.
                Disclaimer.Visible = False
            Else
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
                ' FGM1 through FGM12 are all read here, including rows this file never changes.
                ' Rows outside 7–12 can keep the disclaimer hidden.
                If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                    Disclaimer.Visible = True
                End If
            End If
        Else
            ' This hides row 9 when the games or minutes text fails the check, whatever its state
            ' was before.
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
            If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                Disclaimer.Visible = True
            End If
        End If
        ' tryDevelop is called after the visibility changes on every path.
        tryDevelop()
    End Sub

    ''' <summary>
    ''' The row 10 handler repeats the pattern with controls ending in 10.
    ''' </summary>
    Private Sub MIN10_TextChanged(sender As Object, e As EventArgs) Handles MIN10.TextChanged
        If GP10.Text <> "" And GP10.Text <> "0" And GP10.Text <> "1" And GP10.Text <> "2" And GP10.Text <> "3" And MIN10.Text <> "" And MIN10.Text <> "0" Then
            ' Any result above 15.9 shows the row, and anything else, including exactly 15.9,
            ' sends it to the Else branch.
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
                ' The disclaimer is turned off only after row 10 is fully shown.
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
                ' FGM10 was just set hidden, so this test depends only on the other rows' FGM
                ' controls.
                If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                    Disclaimer.Visible = True
                End If
            End If
        Else
            ' Text that fails the check hides every row 10 control, with no average worked out.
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
        ' tryDevelop is called last, after visibility is settled.
        tryDevelop()
    End Sub

    ''' <summary>
    ''' The row 11 handler repeats the pattern with controls ending in 11, and only MIN11 edits
    ''' start it.
    ''' </summary>
    Private Sub MIN11_TextChanged(sender As Object, e As EventArgs) Handles MIN11.TextChanged
        ' Text that fails any of the seven comparisons goes to the outer Else, which hides the
        ' row.
        If GP11.Text <> "" And GP11.Text <> "0" And GP11.Text <> "1" And GP11.Text <> "2" And GP11.Text <> "3" And MIN11.Text <> "" And MIN11.Text <> "0" Then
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
                ' One visible row hides the disclaimer, whatever the other rows show.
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
                ' This is the same twelve-way test used in every handler. A new row would need its
                ' FGM control added to every copy.
                If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                    Disclaimer.Visible = True
                End If
            End If
        Else
            ' This branch hides row 11 when the text check fails, using the same twelve controls
            ' as the low-average branch.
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
        ' tryDevelop runs after row 11 is settled.
        tryDevelop()
    End Sub

    ''' <summary>
    ''' Row 12 is the last row handled here, and its handler matches the others with names ending in
    ''' 12.
    ''' </summary>
    Private Sub MIN12_TextChanged(sender As Object, e As EventArgs) Handles MIN12.TextChanged
        If GP12.Text <> "" And GP12.Text <> "0" And GP12.Text <> "1" And GP12.Text <> "2" And GP12.Text <> "3" And MIN12.Text <> "" And MIN12.Text <> "0" Then
            ' Only a result strictly above 15.9 shows row 12.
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
                ' The disclaimer is hidden once row 12 is visible.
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
                ' The row 12 controls are already hidden here, so the label's state depends only
                ' on rows 1 to 11.
                If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                    Disclaimer.Visible = True
                End If
            End If
        Else
            ' Failing the text check hides row 12 the same way a low average does.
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
            ' This check follows the hide steps, so row 12 is counted as hidden.
            If FGM1.Visible = False And FGM2.Visible = False And FGM3.Visible = False And FGM4.Visible = False And FGM5.Visible = False And FGM6.Visible = False And FGM7.Visible = False And FGM8.Visible = False And FGM9.Visible = False And FGM10.Visible = False And FGM11.Visible = False And FGM12.Visible = False Then
                Disclaimer.Visible = True
            End If
        End If
        ' Each of the six handlers ends with this call, after visibility has been updated.
        tryDevelop()
    End Sub

End Class
