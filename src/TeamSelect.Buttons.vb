' Handles the buttons, check boxes and text boxes of the team-selection form: marking home players
' as scratched, switching coach, sound and auto-sim options, filtering what can be typed into two
' text boxes, cycling the visitor's colour set, and leaving the form. Each option handler writes
' its new state to My.Settings straight away, so the stored value always follows what the control
' shows. The handlers share form-level state: hsubA is the selected home row, h_SCRATCH holds one
' flag per row, and hraw and vraw hold colour components read as consecutive red, green and blue
' triples.
Partial Public Class TeamSelect
    Inherits Form

    Private Sub hscratch_Click(sender As Object, e As EventArgs) Handles hscratch.Click
        'Toggles player as scratch
        If hsubA > -1 And hsubA < 12 Then
            ' An empty cell, or one holding a single space, has no player, so nothing is toggled
            ' for it.
            If Hometeam.Item(0, hsubA).Value <> "" And Hometeam.Item(0, hsubA).Value <> " " Then
                ' Any flag other than 0 counts as scratched and is cleared to 0. A scratched row
                ' is drawn bold with strikeout, and an unscratched row bold only.
                If h_SCRATCH(hsubA) = 0 Then
                    h_SCRATCH(hsubA) = 1
                    'Update the Stylesheet
                    Hometeam.Item(0, hsubA).Style.Font = New Font(New Drawing.FontFamily("Microsoft sans serif"), 6.75, Drawing.FontStyle.Strikeout Or Drawing.FontStyle.Bold)
                Else
                    h_SCRATCH(hsubA) = 0
                    'Update the Stylesheet
                    Hometeam.Item(0, hsubA).Style.Font = New Font(New Drawing.FontFamily("Microsoft sans serif"), 6.75, Drawing.FontStyle.Bold)
                End If
            End If
        End If
        ' This runs whether or not a toggle happened. It then repaints column 0 of rows 0 to 10
        ' with background hraw(16..18) and text hraw(13..15). The selection colours are set to the
        ' same values, so a selected cell looks like the others.
        hexecutesub = False
        Hometeam.Item(0, 0).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 0).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
        Hometeam.Item(0, 0).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 0).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

        Hometeam.Item(0, 1).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 1).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
        Hometeam.Item(0, 1).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 1).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

        Hometeam.Item(0, 2).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 2).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
        Hometeam.Item(0, 2).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 2).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

        Hometeam.Item(0, 3).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 3).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
        Hometeam.Item(0, 3).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 3).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

        Hometeam.Item(0, 4).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 4).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
        Hometeam.Item(0, 4).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 4).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

        Hometeam.Item(0, 5).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 5).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
        Hometeam.Item(0, 5).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 5).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

        Hometeam.Item(0, 6).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 6).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
        Hometeam.Item(0, 6).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 6).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

        Hometeam.Item(0, 7).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 7).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
        Hometeam.Item(0, 7).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 7).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

        Hometeam.Item(0, 8).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 8).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
        Hometeam.Item(0, 8).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 8).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

        Hometeam.Item(0, 9).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 9).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
        Hometeam.Item(0, 9).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 9).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

        Hometeam.Item(0, 10).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 10).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
        Hometeam.Item(0, 10).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
        Hometeam.Item(0, 10).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
        ' Parking hsubA at 12, outside the accepted 0 to 11 range, makes a second click do nothing
        ' until a new row is chosen. For example, with hsubA = 3, the first click toggles row 3
        ' and the next click skips the toggle.
        hsubA = 12
    End Sub

    Private Sub Speed_Sim_CheckedChanged(sender As Object, e As EventArgs) Handles Speed_Sim.CheckedChanged
        ' Setting Text does not raise the buttons' Click events. So the coach and sound settings
        ' keep their stored values here, and unchecking does not restore the old button texts.
        If Speed_Sim.Checked = True Then
            vcoachbutton.Text = "CPU COACH"
            hcoachbutton.Text = "CPU COACH"
            soundbutton.Text = "SOUND OFF"
        End If
        ' The check state is saved either way: True on the early exit, False otherwise.
        If Speed_Sim.Checked = True Then
            My.Settings.InitialAutosim = True
            Exit Sub
        End If
        My.Settings.InitialAutosim = False
    End Sub

    Private Sub HCAdv_CheckedChanged(sender As Object, e As EventArgs) Handles HCAdv.CheckedChanged
        ' The NCapacity and NName boxes are visible only while HCAdv is checked. Their contents
        ' are not cleared when they are hidden.
        If HCAdv.Checked = True Then
            NCapacity.Visible = True
            NName.Visible = True
        Else
            NCapacity.Visible = False
            NName.Visible = False
        End If
        If HCAdv.Checked = True Then
            My.Settings.InitialNeutral = True
            Exit Sub
        End If
        My.Settings.InitialNeutral = False
    End Sub

    Private Sub soundbutton_Click(sender As Object, e As EventArgs) Handles soundbutton.Click
        ' Any text other than "SOUND ON", including the startup text, becomes "SOUND ON". The
        ' label itself, not a Boolean, is what gets stored.
        If soundbutton.Text = "SOUND ON" Then soundbutton.Text = "SOUND OFF" Else soundbutton.Text = "SOUND ON"
        My.Settings.InititalSound = soundbutton.Text
    End Sub

    Private Sub vcoachbutton_Click(sender As Object, e As EventArgs) Handles vcoachbutton.Click
        ' Same two-state toggle as the sound button. Any text other than "HUMAN COACH" becomes
        ' "HUMAN COACH", and the shown text is saved as the setting.
        If vcoachbutton.Text = "HUMAN COACH" Then vcoachbutton.Text = "CPU COACH" Else vcoachbutton.Text = "HUMAN COACH"
        My.Settings.InitialVCoach = vcoachbutton.Text
    End Sub

    Private Sub hcoachbutton_Click(sender As Object, e As EventArgs) Handles hcoachbutton.Click
        If hcoachbutton.Text = "HUMAN COACH" Then hcoachbutton.Text = "CPU COACH" Else hcoachbutton.Text = "HUMAN COACH"
        My.Settings.InitialHCoach = hcoachbutton.Text
    End Sub

    Private Sub backbutton_Click(sender As Object, e As EventArgs) Handles backbutton.Click
        ' A No answer leaves the form as it was. On Yes, Intro is shown before this form is
        ' disposed.
        If MsgBox("Are you sure you want to return to the main menu?", vbYesNo, "PELNORIX Pro Basketball") = MsgBoxResult.Yes Then
            Intro.Show()
            Dispose()
        End If
    End Sub

    ' Application.Exit lets the program end through its start, which saves My.Settings.
    Private Sub exitbutton_Click(sender As Object, e As EventArgs) Handles exitbutton.Click
        ' Only a Yes answer exits; No returns to the form with nothing changed.
        If MsgBox("Are you sure you want to exit?", vbYesNo, "PELNORIX Pro Basketball") = MsgBoxResult.Yes Then
            Application.Exit()
        End If
    End Sub

    Private Sub NName_Click(sender As Object, e As EventArgs) Handles NName.Click
        ' Every click empties the box, including a click made only to move the caret.
        NName.Text = ""
    End Sub

    Private Sub NCapacity_Click(sender As Object, e As EventArgs) Handles NCapacity.Click
        NCapacity.Text = ""
    End Sub

    Private Sub NName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles NName.KeyPress
        ' Backspace (8) and space (32) always pass. Otherwise only letters, digits, parentheses,
        ' period, hyphen and apostrophe are kept. For example, '#' (35) falls outside every range
        ' and is dropped.
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) <> 32 Then
                If Not ((Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122) Or (Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90) Or (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Or Asc(e.KeyChar) = 40 Or Asc(e.KeyChar) = 41 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Or Asc(e.KeyChar) = 39) Then
                    ' Setting KeyChar to the null character and Handled to True together stop the
                    ' key from reaching the text box.
                    e.KeyChar = ChrW(0)
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub NCapacity_KeyPress(sender As Object, e As KeyPressEventArgs) Handles NCapacity.KeyPress
        ' Only digits and backspace are accepted. For example, '5' (53) passes, but '-' (45) and
        ' '.' (46) are blocked, so a negative or fractional value cannot be typed.
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub Visitorteam_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Advance_MouseDown(sender As Object, e As MouseEventArgs) Handles Advance.MouseDown
        ' MouseDown fires before Click, so the new text can be painted before the Click work
        ' starts. Activating the button from the keyboard raises Click without MouseDown, so the
        ' text does not change in that case.
        Advance.Text = "LOADING..."
    End Sub

    Private Sub vjerseysel_Click(sender As Object, e As EventArgs) Handles vjerseysel.Click
        ' The text cycles ROAD, then HOME, then THIRD when isRoad3rd is set, and back to ROAD.
        ' Without isRoad3rd it alternates between ROAD and HOME. Any other text, THIRD included,
        ' goes to ROAD.
        If vjerseysel.Text = "ROAD JERSEY" Then
            vjerseysel.Text = "HOME JERSEY"
            ' The HOME set reads text, background and accent from vraw(13..21). These are the same
            ' offsets hscratch_Click reads from hraw.
            visitorname.ForeColor = Color.FromArgb(vraw(13), vraw(14), vraw(15))
            visitorname.BackColor = Color.FromArgb(vraw(16), vraw(17), vraw(18))
            vaccent.BackColor = Color.FromArgb(vraw(19), vraw(20), vraw(21))

        ElseIf vjerseysel.Text = "HOME JERSEY" Then
            If isRoad3rd Then
                vjerseysel.Text = "THIRD JERSEY"
                ' The THIRD set reads from vraw(198..206), laid out as text, background and accent
                ' triples like the other sets.
                visitorname.ForeColor = Color.FromArgb(vraw(198), vraw(199), vraw(200))
                visitorname.BackColor = Color.FromArgb(vraw(201), vraw(202), vraw(203))
                vaccent.BackColor = Color.FromArgb(vraw(204), vraw(205), vraw(206))
            Else
                vjerseysel.Text = "ROAD JERSEY"
                ' The ROAD set reads from vraw(4..12) in the same triple order.
                visitorname.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
                visitorname.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
                vaccent.BackColor = Color.FromArgb(vraw(10), vraw(11), vraw(12))
            End If
        Else
            vjerseysel.Text = "ROAD JERSEY"
            visitorname.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            visitorname.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            vaccent.BackColor = Color.FromArgb(vraw(10), vraw(11), vraw(12))
        End If

        ' Copies the colours now on visitorname into every cell of columns 0 to 14 and rows 0 to
        ' 11, so the grid matches the label. Selection colours equal the normal ones, so selected
        ' cells don't stand out. Item throws ArgumentOutOfRangeException if the grid has fewer
        ' columns or rows than these.
        For i = 0 To 14
            Visitorteam.Item(i, 0).Style.BackColor = visitorname.BackColor
            Visitorteam.Item(i, 1).Style.BackColor = visitorname.BackColor
            Visitorteam.Item(i, 2).Style.BackColor = visitorname.BackColor
            Visitorteam.Item(i, 3).Style.BackColor = visitorname.BackColor
            Visitorteam.Item(i, 4).Style.BackColor = visitorname.BackColor
            Visitorteam.Item(i, 5).Style.BackColor = visitorname.BackColor
            Visitorteam.Item(i, 6).Style.BackColor = visitorname.BackColor
            Visitorteam.Item(i, 7).Style.BackColor = visitorname.BackColor
            Visitorteam.Item(i, 8).Style.BackColor = visitorname.BackColor
            Visitorteam.Item(i, 9).Style.BackColor = visitorname.BackColor
            Visitorteam.Item(i, 10).Style.BackColor = visitorname.BackColor
            Visitorteam.Item(i, 11).Style.BackColor = visitorname.BackColor
            Visitorteam.Item(i, 0).Style.ForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 1).Style.ForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 2).Style.ForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 3).Style.ForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 4).Style.ForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 5).Style.ForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 6).Style.ForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 7).Style.ForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 8).Style.ForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 9).Style.ForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 10).Style.ForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 11).Style.ForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 0).Style.SelectionBackColor = visitorname.BackColor
            Visitorteam.Item(i, 1).Style.SelectionBackColor = visitorname.BackColor
            Visitorteam.Item(i, 2).Style.SelectionBackColor = visitorname.BackColor
            Visitorteam.Item(i, 3).Style.SelectionBackColor = visitorname.BackColor
            Visitorteam.Item(i, 4).Style.SelectionBackColor = visitorname.BackColor
            Visitorteam.Item(i, 5).Style.SelectionBackColor = visitorname.BackColor
            Visitorteam.Item(i, 6).Style.SelectionBackColor = visitorname.BackColor
            Visitorteam.Item(i, 7).Style.SelectionBackColor = visitorname.BackColor
            Visitorteam.Item(i, 8).Style.SelectionBackColor = visitorname.BackColor
            Visitorteam.Item(i, 9).Style.SelectionBackColor = visitorname.BackColor
            Visitorteam.Item(i, 10).Style.SelectionBackColor = visitorname.BackColor
            Visitorteam.Item(i, 11).Style.SelectionBackColor = visitorname.BackColor
            Visitorteam.Item(i, 0).Style.SelectionForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 1).Style.SelectionForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 2).Style.SelectionForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 3).Style.SelectionForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 4).Style.SelectionForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 5).Style.SelectionForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 6).Style.SelectionForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 7).Style.SelectionForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 8).Style.SelectionForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 9).Style.SelectionForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 10).Style.SelectionForeColor = visitorname.ForeColor
            Visitorteam.Item(i, 11).Style.SelectionForeColor = visitorname.ForeColor
        Next
    End Sub

End Class
