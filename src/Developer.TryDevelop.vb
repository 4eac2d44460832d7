' Decides whether the form's DevelopButton may be pressed by examining twelve numbered rows of
' stat text boxes. The single method first rewrites each row's GP and MIN boxes from "00", "000"
' or "0000" to "0". It then computes one completeness flag per row and enables the button only
' when all twelve flags are true. A row counts as complete when its GP box is hidden, when only GP
' and MIN are filled while FGM is hidden, or when all fourteen of its boxes hold text. The method
' keeps no state of its own and reads and writes only control properties, so it can be re-run at
' any time to refresh the button.
Partial Public Class Developer
    Inherits Form

    ''' <summary>
    ''' Each call recomputes the button state from scratch, so the result depends only on the
    ''' current Text and Visible values of the row controls.
    ''' </summary>
    Private Sub tryDevelop()
        ' Only exact strings of two to four zeros are collapsed, so "00000", " 00" or "007" stay
        ' as typed. Because "00" is already non-empty, this rewrite changes what is displayed but
        ' not whether the row passes the emptiness checks further down.
        If GP1.Text = "00" Or GP1.Text = "000" Or GP1.Text = "0000" Then
            GP1.Text = "0"
        End If
        If GP2.Text = "00" Or GP2.Text = "000" Or GP2.Text = "0000" Then
            GP2.Text = "0"
        End If
        If GP3.Text = "00" Or GP3.Text = "000" Or GP3.Text = "0000" Then
            GP3.Text = "0"
        End If
        If GP4.Text = "00" Or GP4.Text = "000" Or GP4.Text = "0000" Then
            GP4.Text = "0"
        End If
        If GP5.Text = "00" Or GP5.Text = "000" Or GP5.Text = "0000" Then
            GP5.Text = "0"
        End If
        If GP6.Text = "00" Or GP6.Text = "000" Or GP6.Text = "0000" Then
            GP6.Text = "0"
        End If

        ' The same rewrite continues for GP7 through GP12, one block per row flag tested below.
        If GP7.Text = "00" Or GP7.Text = "000" Or GP7.Text = "0000" Then
            GP7.Text = "0"
        End If
        If GP8.Text = "00" Or GP8.Text = "000" Or GP8.Text = "0000" Then
            GP8.Text = "0"
        End If
        If GP9.Text = "00" Or GP9.Text = "000" Or GP9.Text = "0000" Then
            GP9.Text = "0"
        End If
        If GP10.Text = "00" Or GP10.Text = "000" Or GP10.Text = "0000" Then
            GP10.Text = "0"
        End If
        If GP11.Text = "00" Or GP11.Text = "000" Or GP11.Text = "0000" Then
            GP11.Text = "0"
        End If
        If GP12.Text = "00" Or GP12.Text = "000" Or GP12.Text = "0000" Then
            GP12.Text = "0"
        End If

        ' Minutes boxes MIN1 to MIN12 get the identical treatment, so each row's GP and MIN pair
        ' is normalized before either is tested for emptiness.
        If MIN1.Text = "00" Or MIN1.Text = "000" Or MIN1.Text = "0000" Then
            MIN1.Text = "0"
        End If
        If MIN2.Text = "00" Or MIN2.Text = "000" Or MIN2.Text = "0000" Then
            MIN2.Text = "0"
        End If
        If MIN3.Text = "00" Or MIN3.Text = "000" Or MIN3.Text = "0000" Then
            MIN3.Text = "0"
        End If
        If MIN4.Text = "00" Or MIN4.Text = "000" Or MIN4.Text = "0000" Then
            MIN4.Text = "0"
        End If
        If MIN5.Text = "00" Or MIN5.Text = "000" Or MIN5.Text = "0000" Then
            MIN5.Text = "0"
        End If
        If MIN6.Text = "00" Or MIN6.Text = "000" Or MIN6.Text = "0000" Then
            MIN6.Text = "0"
        End If

        If MIN7.Text = "00" Or MIN7.Text = "000" Or MIN7.Text = "0000" Then
            MIN7.Text = "0"
        End If
        If MIN8.Text = "00" Or MIN8.Text = "000" Or MIN8.Text = "0000" Then
            MIN8.Text = "0"
        End If
        If MIN9.Text = "00" Or MIN9.Text = "000" Or MIN9.Text = "0000" Then
            MIN9.Text = "0"
        End If
        If MIN10.Text = "00" Or MIN10.Text = "000" Or MIN10.Text = "0000" Then
            MIN10.Text = "0"
        End If
        If MIN11.Text = "00" Or MIN11.Text = "000" Or MIN11.Text = "0000" Then
            MIN11.Text = "0"
        End If
        If MIN12.Text = "00" Or MIN12.Text = "000" Or MIN12.Text = "0000" Then
            MIN12.Text = "0"
        End If

        ' There is one flag per row, from a for row 1 through l for row 12. Each is overwritten by
        ' its If block below on every path, so the False initializer never reaches the final test.
        Dim a As Boolean = False
        Dim b As Boolean = False
        Dim c As Boolean = False
        Dim d As Boolean = False
        Dim e As Boolean = False
        Dim f As Boolean = False
        Dim g As Boolean = False
        Dim h As Boolean = False
        Dim i As Boolean = False
        Dim j As Boolean = False
        Dim k As Boolean = False
        Dim l As Boolean = False
        ' The first branch accepts a row whose GP box is hidden, whatever its other boxes hold. It
        ' also accepts a short row where GP and MIN are filled and FGM is hidden. VB's Or and And
        ' evaluate every operand, so all listed controls are read even when the outcome is already
        ' settled. Example: GP1 visible with "12", MIN1 "340" and FGM1 hidden gives a = True
        ' without looking at the other stat boxes.
        If GP1.Visible = False Or (GP1.Visible = True And (GP1.Text <> "" And MIN1.Text <> "") And FGM1.Visible = False) Then
            a = True
        ElseIf (GP1.Text <> "" And MIN1.Text <> "" And FGM1.Text <> "" And FGA1.Text <> "" And THREEM1.Text <> "" And THREEA1.Text <> "" And FTA1.Text <> "" And FTM1.Text <> "" And REB1.Text <> "" And BLOCK1.Text <> "" And _
       ASSIST1.Text <> "" And STEAL1.Text <> "" And FOUL1.Text <> "" And PPG1.Text <> "") Then
            ' This is reached only for a visible GP box when the short form failed. The full form
            ' demands text in all fourteen boxes and does not check their visibility. Example: GP1
            ' "12", MIN1 "" and FGM1 hidden fails the first test, then fails here on MIN1, so a
            ' falls to False below.
            a = True
        Else
            a = False
        End If

        ' Rows 2 to 12 apply the same three-way test to their own numbered controls, and each
        ' writes only its own flag.
        If GP2.Visible = False Or (GP2.Visible = True And (GP2.Text <> "" And MIN2.Text <> "") And FGM2.Visible = False) Then
            b = True
        ElseIf (GP2.Text <> "" And MIN2.Text <> "" And FGM2.Text <> "" And FGA2.Text <> "" And THREEM2.Text <> "" And THREEA2.Text <> "" And FTA2.Text <> "" And FTM2.Text <> "" And REB2.Text <> "" And BLOCK2.Text <> "" And _
       ASSIST2.Text <> "" And STEAL2.Text <> "" And FOUL2.Text <> "" And PPG2.Text <> "") Then
            b = True
        Else
            b = False
        End If

        If GP3.Visible = False Or (GP3.Visible = True And (GP3.Text <> "" And MIN3.Text <> "") And FGM3.Visible = False) Then
            c = True
        ElseIf (GP3.Text <> "" And MIN3.Text <> "" And FGM3.Text <> "" And FGA3.Text <> "" And THREEM3.Text <> "" And THREEA3.Text <> "" And FTA3.Text <> "" And FTM3.Text <> "" And REB3.Text <> "" And BLOCK3.Text <> "" And _
       ASSIST3.Text <> "" And STEAL3.Text <> "" And FOUL3.Text <> "" And PPG3.Text <> "") Then
            c = True
        Else
            c = False
        End If

        If GP4.Visible = False Or (GP4.Visible = True And (GP4.Text <> "" And MIN4.Text <> "") And FGM4.Visible = False) Then
            d = True
        ElseIf (GP4.Text <> "" And MIN4.Text <> "" And FGM4.Text <> "" And FGA4.Text <> "" And THREEM4.Text <> "" And THREEA4.Text <> "" And FTA4.Text <> "" And FTM4.Text <> "" And REB4.Text <> "" And BLOCK4.Text <> "" And _
       ASSIST4.Text <> "" And STEAL4.Text <> "" And FOUL4.Text <> "" And PPG4.Text <> "") Then
            d = True
        Else
            d = False
        End If

        If GP5.Visible = False Or (GP5.Visible = True And (GP5.Text <> "" And MIN5.Text <> "") And FGM5.Visible = False) Then
            e = True
        ElseIf (GP5.Text <> "" And MIN5.Text <> "" And FGM5.Text <> "" And FGA5.Text <> "" And THREEM5.Text <> "" And THREEA5.Text <> "" And FTA5.Text <> "" And FTM5.Text <> "" And REB5.Text <> "" And BLOCK5.Text <> "" And _
       ASSIST5.Text <> "" And STEAL5.Text <> "" And FOUL5.Text <> "" And PPG5.Text <> "") Then
            e = True
        Else
            e = False
        End If

        If GP6.Visible = False Or (GP6.Visible = True And (GP6.Text <> "" And MIN6.Text <> "") And FGM6.Visible = False) Then
            f = True
        ElseIf (GP6.Text <> "" And MIN6.Text <> "" And FGM6.Text <> "" And FGA6.Text <> "" And THREEM6.Text <> "" And THREEA6.Text <> "" And FTA6.Text <> "" And FTM6.Text <> "" And REB6.Text <> "" And BLOCK6.Text <> "" And _
       ASSIST6.Text <> "" And STEAL6.Text <> "" And FOUL6.Text <> "" And PPG6.Text <> "") Then
            f = True
        Else
            f = False
        End If

        If GP7.Visible = False Or (GP7.Visible = True And (GP7.Text <> "" And MIN7.Text <> "") And FGM7.Visible = False) Then
            g = True
        ElseIf (GP7.Text <> "" And MIN7.Text <> "" And FGM7.Text <> "" And FGA7.Text <> "" And THREEM7.Text <> "" And THREEA7.Text <> "" And FTA7.Text <> "" And FTM7.Text <> "" And REB7.Text <> "" And BLOCK7.Text <> "" And _
       ASSIST7.Text <> "" And STEAL7.Text <> "" And FOUL7.Text <> "" And PPG7.Text <> "") Then
            g = True
        Else
            g = False
        End If

        If GP8.Visible = False Or (GP8.Visible = True And (GP8.Text <> "" And MIN8.Text <> "") And FGM8.Visible = False) Then
            h = True
        ElseIf (GP8.Text <> "" And MIN8.Text <> "" And FGM8.Text <> "" And FGA8.Text <> "" And THREEM8.Text <> "" And THREEA8.Text <> "" And FTA8.Text <> "" And FTM8.Text <> "" And REB8.Text <> "" And BLOCK8.Text <> "" And _
       ASSIST8.Text <> "" And STEAL8.Text <> "" And FOUL8.Text <> "" And PPG8.Text <> "") Then
            h = True
        Else
            h = False
        End If

        If GP9.Visible = False Or (GP9.Visible = True And (GP9.Text <> "" And MIN9.Text <> "") And FGM9.Visible = False) Then
            i = True
        ElseIf (GP9.Text <> "" And MIN9.Text <> "" And FGM9.Text <> "" And FGA9.Text <> "" And THREEM9.Text <> "" And THREEA9.Text <> "" And FTA9.Text <> "" And FTM9.Text <> "" And REB9.Text <> "" And BLOCK9.Text <> "" And _
       ASSIST9.Text <> "" And STEAL9.Text <> "" And FOUL9.Text <> "" And PPG9.Text <> "") Then
            i = True
        Else
            i = False
        End If

        If GP10.Visible = False Or (GP10.Visible = True And (GP10.Text <> "" And MIN10.Text <> "") And FGM10.Visible = False) Then
            j = True
        ElseIf (GP10.Text <> "" And MIN10.Text <> "" And FGM10.Text <> "" And FGA10.Text <> "" And THREEM10.Text <> "" And THREEA10.Text <> "" And FTA10.Text <> "" And FTM10.Text <> "" And REB10.Text <> "" And BLOCK10.Text <> "" And _
       ASSIST10.Text <> "" And STEAL10.Text <> "" And FOUL10.Text <> "" And PPG10.Text <> "") Then
            j = True
        Else
            j = False
        End If

        If GP11.Visible = False Or (GP11.Visible = True And (GP11.Text <> "" And MIN11.Text <> "") And FGM11.Visible = False) Then
            k = True
        ElseIf (GP11.Text <> "" And MIN11.Text <> "" And FGM11.Text <> "" And FGA11.Text <> "" And THREEM11.Text <> "" And THREEA11.Text <> "" And FTA11.Text <> "" And FTM11.Text <> "" And REB11.Text <> "" And BLOCK11.Text <> "" And _
       ASSIST11.Text <> "" And STEAL11.Text <> "" And FOUL11.Text <> "" And PPG11.Text <> "") Then
            k = True
        Else
            k = False
        End If
        ' Row 12 is the last row. An empty PPG12 on a row with FGM12 visible is enough to keep the
        ' button disabled.
        If GP12.Visible = False Or (GP12.Visible = True And (GP12.Text <> "" And MIN12.Text <> "") And FGM12.Visible = False) Then
            l = True
        ElseIf (GP12.Text <> "" And MIN12.Text <> "" And FGM12.Text <> "" And FGA12.Text <> "" And THREEM12.Text <> "" And THREEA12.Text <> "" And FTA12.Text <> "" And FTM12.Text <> "" And REB12.Text <> "" And BLOCK12.Text <> "" And _
       ASSIST12.Text <> "" And STEAL12.Text <> "" And FOUL12.Text <> "" And PPG12.Text <> "") Then
            l = True
        Else
            l = False
        End If

        ' All twelve flags must be true to enable the button, so a single incomplete visible row
        ' disables it. Disabling is explicit, so a button enabled by an earlier call is turned off
        ' again once any row becomes incomplete.
        If a And b And c And d And e And f And g And h And i And j And k And l Then
            DevelopButton.Enabled = True
        Else
            DevelopButton.Enabled = False
        End If
    End Sub
End Class
