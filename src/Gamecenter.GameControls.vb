Partial Public Class Gamecenter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ends the game's Load: the options panel and the coach captions. The stop boxes and the
    ''' slider come back from their settings, and the coaches from the choices made on TeamSelect.
    ''' </summary>
    Private Sub loadoptions()
        CheckDead.Checked = My.Settings.Initial_Check_Dead
        CheckQuarter.Checked = My.Settings.Initial_Check_Quarter
        Check_Sub.Checked = My.Settings.Initial_Check_Sub
        Check_Gold.Checked = My.Settings.Initial_Check_Gold
        Check_Aqua.Checked = My.Settings.Initial_Check_Aqua
        Check_Foul.Checked = My.Settings.Initial_Check_Foul
        Check_Time.Checked = My.Settings.Initial_Check_Time
        AutoplaySlider.Value = My.Settings.InitialSlider
        remember_slider = AutoplaySlider.Value
        speeed = remember_slider
        If vCPUcoach = True Then vchangecoach.Text = "CPU" Else vchangecoach.Text = "HUMAN"
        If hCPUcoach = True Then hchangecoach.Text = "CPU" Else hchangecoach.Text = "HUMAN"
        timeoutbuttons()
    End Sub

#Region "autoplay"

    ''' <summary>
    ''' Ends each ROLL step: the CPU coaches set their calls and subs for the next
    ''' possession, SUB NOW shows at the break after a period, and the timeout buttons follow the
    ''' counts.
    ''' </summary>
    Private Sub coachstep()
        If vCPUcoach = True Then cpucoach(voffense, Vdefense, vscore - hscore, Visitorteam, vPF)
        If hCPUcoach = True Then cpucoach(hoffense, hdefense, hscore - vscore, Hometeam, hPF)
        If startnewperiod = True Then
            vsubnow.Visible = True
            hsubnow.Visible = True
        End If
        timeoutbuttons()
    End Sub

    ''' <summary>
    ''' Each timeout button is enabled while its team has that kind left and the game goes on.
    ''' </summary>
    Sub timeoutbuttons()
        vfullTO.Enabled = vfullTOs > 0 And Not gameisover()
        v20TO.Enabled = v20TOs > 0 And Not gameisover()
        hfullTO.Enabled = hfullTOs > 0 And Not gameisover()
        h20TO.Enabled = h20TOs > 0 And Not gameisover()
    End Sub

    Private Sub Autoplay_CheckedChanged(sender As Object, e As EventArgs) Handles Autoplay.CheckedChanged
        If Autoplay.Checked = True And Not gameisover() Then
            Timer1.Interval = speeed * 10
            Timer1.Enabled = True
            ROLLBUTTON.Enabled = False
        Else
            Timer1.Enabled = False
            ROLLBUTTON.Enabled = Not gameisover()
        End If
    End Sub

    ''' <summary>
    ''' Plays one step and stops autoplay at the game's end and at each stop its ticked box names.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim wasquarter As Integer = quarter
        Dim wasgold As Integer = colourcount(Color.Gold)
        Dim wasaqua As Integer = colourcount(Color.Aqua)
        Dim wasout As Integer = fouledout()
        ROLLBUTTON_Click(Nothing, Nothing)
        If gameisover() Or (CheckDead.Checked And vsubnow.Visible) Or (CheckQuarter.Checked And quarter <> wasquarter) _
            Or (Check_Gold.Checked And colourcount(Color.Gold) > wasgold) Or (Check_Aqua.Checked And colourcount(Color.Aqua) > wasaqua) _
            Or (Check_Foul.Checked And fouledout() > wasout) Or (Check_Time.Checked And time <= 60) Then
            Autoplay.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Counts the points cells of human-coached teams shown in this colour (gold: above PPG,
    ''' aqua: twice PPG).
    ''' </summary>
    Function colourcount(c As Color) As Integer
        Dim n As Integer = 0
        For r = 0 To 11
            If vCPUcoach = False And Visitorstats(10, r).Style.ForeColor = c Then n = n + 1
            If hCPUcoach = False And Homestats(10, r).Style.ForeColor = c Then n = n + 1
        Next
        Return n
    End Function

    Function fouledout() As Integer
        Dim n As Integer = 0
        For r = 0 To 11
            If vPF(r) >= Foul_Out Then n = n + 1
            If hPF(r) >= Foul_Out Then n = n + 1
        Next
        Return n
    End Function

    Private Sub CheckStraightSim_CheckedChanged(sender As Object, e As EventArgs) Handles CheckStraightSim.CheckedChanged
        For Each box As CheckBox In {CheckDead, CheckQuarter, Check_Sub, Check_Gold, Check_Aqua, Check_Foul, Check_Time}
            If CheckStraightSim.Checked = True Then box.Checked = False
            box.Enabled = Not CheckStraightSim.Checked
        Next
    End Sub

    ''' <summary>
    ''' The slider is the delay between autoplay steps, in hundredths of a second.
    ''' </summary>
    Private Sub AutoplaySlider_ValueChanged(sender As Object, e As EventArgs) Handles AutoplaySlider.ValueChanged
        remember_slider = AutoplaySlider.Value
        speeed = remember_slider
        Timer1.Interval = speeed * 10
        Timer2.Interval = speeed * 10
    End Sub

    Private Sub Quicksimmer_Click(sender As Object, e As EventArgs) Handles Quicksimmer.Click
        If OptionsPanel.Visible = True Then OptionsButton_Click(Nothing, Nothing)
        Autoplay.Checked = False
        While Not gameisover()
            ROLLBUTTON_Click(Nothing, Nothing)
        End While
    End Sub

#End Region

#Region "options and stats"

    ''' <summary>
    ''' Opens the options panel over the team panels and pauses autoplay; a second click closes it
    ''' and keeps the stop boxes and the slider in their settings. (The designer sets the boxes
    ''' before Load restores them, so they are saved here rather than as they change.)
    ''' </summary>
    Private Sub OptionsButton_Click(sender As Object, e As EventArgs) Handles OptionsButton.Click
        If OptionsPanel.Visible = False Then
            Autoplay.Checked = False
            OptionsPanel.Location = New Point(0, 130)
            OptionsPanel.BringToFront()
            OptionsPanel.Visible = True
            Timer2.Interval = speeed * 10
            Timer2.Enabled = True
        Else
            OptionsPanel.Visible = False
            Timer2.Enabled = False
            My.Settings.Initial_Check_Dead = CheckDead.Checked
            My.Settings.Initial_Check_Quarter = CheckQuarter.Checked
            My.Settings.Initial_Check_Sub = Check_Sub.Checked
            My.Settings.Initial_Check_Gold = Check_Gold.Checked
            My.Settings.Initial_Check_Aqua = Check_Aqua.Checked
            My.Settings.Initial_Check_Foul = Check_Foul.Checked
            My.Settings.Initial_Check_Time = Check_Time.Checked
            My.Settings.InitialSlider = remember_slider
            My.Settings.InitialSpeeed = speeed
        End If
    End Sub

    ''' <summary>
    ''' Shows a new line in the speed sample at the autoplay delay, as the play-by-play would run.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Static n As Integer
        n = n + 1
        Autoplaysample.Text = "Speed sample: play " & n & " of the autoplay at this delay."
    End Sub

    ''' <summary>
    ''' MORE STATS, the inverse of returnbutton_Click: stops autoplay and shows the box score panel
    ''' with the line score, team totals, largest leads, arena and attendance.
    ''' </summary>
    Private Sub morestatsbutton_Click(sender As Object, e As EventArgs) Handles morestatsbutton.Click
        Autoplay.Checked = False
        Timer1.Enabled = False
        If OptionsPanel.Visible = True Then OptionsButton_Click(Nothing, Nothing)
        statbox.Text = linescore()
        statpanel.Location = New Point(0, 130)
        statpanel.BringToFront()
        statpanel.Visible = True
        returnbutton.Visible = True
        savestatsbutton.Visible = True
        exportButton.Visible = True
        ROLLBUTTON.Visible = False
        Autoplay.Visible = False
        OptionsButton.Visible = False
        morestatsbutton.Visible = False
    End Sub

    ''' <summary>
    ''' The line score by period (the current period is the score less the periods before it), the
    ''' team totals and the largest leads, as text for statbox.
    ''' </summary>
    Function linescore() As String
        Dim s As String = "Arena: " & Arena_name
        If Arena_capacity > 0 Then s = s & "    Attendance: " & Arena_capacity
        s = s & vbCrLf & vbCrLf & "".PadRight(12)
        For p = 1 To periods()
            s = s & p.ToString.PadLeft(4)
        Next
        s = s & "  OT   T" & vbCrLf
        s = s & teamline(vraw(1), {vQ1score, vQ2score, vQ3score, vQ4score, vQOTscore}, vscore)
        s = s & teamline(hraw(1), {hQ1score, hQ2score, hQ3score, hQ4score, hQOTscore}, hscore) & vbCrLf
        s = s & "".PadRight(12) & "  FGM-A  3PM-A  FTM-A  REB  AST  STL  BLK   TO   PF" & vbCrLf
        s = s & totalsline(vraw(1), vFGM, vFGA, v3PM, v3PA, vFTM, vFTA, vREB, vAST, vSTL, vBLK, vTO, vPF)
        s = s & totalsline(hraw(1), hFGM, hFGA, h3PM, h3PA, hFTM, hFTA, hREB, hAST, hSTL, hBLK, hTO, hPF) & vbCrLf
        s = s & "Largest lead: " & vraw(1) & " " & vlargestlead & ", " & hraw(1) & " " & hlargestlead
        Return s
    End Function

    Function teamline(name As String, q() As Integer, score As Integer) As String
        Dim s As String = Microsoft.VisualBasic.Left(name, 12).PadRight(12)
        Dim earlier As Integer = 0
        For p = 1 To periods() + 1
            If p < quarter And p <= periods() Then
                s = s & q(p - 1).ToString.PadLeft(4)
                earlier = earlier + q(p - 1)
            ElseIf p = quarter Or (p > periods() And quarter > periods()) Then
                s = s & (score - earlier).ToString.PadLeft(4)
            Else
                s = s & "".PadLeft(4)
            End If
        Next
        Return s & score.ToString.PadLeft(4) & vbCrLf
    End Function

    ''' <summary>
    ''' The regular periods: 2 when Format_Is is "Two halves", else 4. Later periods are overtime.
    ''' </summary>
    Function periods() As Integer
        If Format_Is = "Two halves" Then Return 2
        Return 4
    End Function

    ''' <summary>
    ''' The game is over once the buzzer has filled the FINAL values (Load clears them).
    ''' </summary>
    Function gameisover() As Boolean
        Return vTOTALscoreFINAL <> ""
    End Function

    Function totalsline(name As String, fgm() As Integer, fga() As Integer, tpm() As Integer, tpa() As Integer, ftm() As Integer, _
        fta() As Integer, reb() As Integer, ast() As Integer, stl() As Integer, blk() As Integer, tov() As Integer, pf() As Integer) As String
        Return Microsoft.VisualBasic.Left(name, 12).PadRight(12) & (fgm.Sum & "-" & fga.Sum).PadLeft(7) & (tpm.Sum & "-" & tpa.Sum).PadLeft(7) & _
            (ftm.Sum & "-" & fta.Sum).PadLeft(7) & reb.Sum.ToString.PadLeft(5) & ast.Sum.ToString.PadLeft(5) & _
            stl.Sum.ToString.PadLeft(5) & blk.Sum.ToString.PadLeft(5) & tov.Sum.ToString.PadLeft(5) & pf.Sum.ToString.PadLeft(5) & vbCrLf
    End Function

#End Region

#Region "subs and coaches"

    Private Sub Visitorteam_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Visitorteam.CellDoubleClick
        makesub(Visitorteam, vsubnow, visitorname, vPF, vsubA, vsubB, vexecutesub, e.RowIndex)
    End Sub

    Private Sub Hometeam_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Hometeam.CellDoubleClick
        makesub(Hometeam, hsubnow, homename, hPF, hsubA, hsubB, hexecutesub, e.RowIndex)
    End Sub

    ''' <summary>
    ''' Two-step substitution, as on TeamSelect: the first double-click picks and highlights a
    ''' player, the second swaps the two players' on-court slots (column 3). Picking the same row
    ''' again cancels. Subs need a dead ball (SUB NOW showing), and a fouled-out player cannot come
    ''' back in.
    ''' </summary>
    Sub makesub(grid As DataGridView, subnow As Label, teamname As Label, pf() As Integer, _
        ByRef subA As Integer, ByRef subB As Integer, ByRef executesub As Boolean, row As Integer)
        If row < 0 Then Exit Sub
        Dim cell As String = grid.Item(1, row).Value
        If cell = " " Or cell = "" Then Exit Sub
        If subnow.Visible = False Then
            MsgBox("Subs can only be made at a dead ball, when SUB NOW shows.")
            Exit Sub
        End If

        grid.Item(1, row).Style.BackColor = teamname.ForeColor
        grid.Item(1, row).Style.ForeColor = teamname.BackColor
        grid.Item(1, row).Style.SelectionBackColor = teamname.ForeColor
        grid.Item(1, row).Style.SelectionForeColor = teamname.BackColor

        If executesub = False Then
            subA = row
            executesub = True
            Exit Sub
        End If

        subB = row
        executesub = False
        Dim slotA As String = grid.Item(3, subA).Value
        Dim slotB As String = grid.Item(3, subB).Value
        If subA = subB Or (slotA = "" And slotB = "") Then
        ElseIf (slotA = "" And pf(subA) >= Foul_Out) Or (slotB = "" And pf(subB) >= Foul_Out) Then
            MsgBox("A player who has fouled out cannot come back in.")
        Else
            swapslots(grid, subA, subB)
        End If

        subA = 12
        subB = 12
        For r = 0 To 11
            grid.Item(1, r).Style.BackColor = Color.Empty
            grid.Item(1, r).Style.ForeColor = Color.Empty
            grid.Item(1, r).Style.SelectionBackColor = Color.Empty
            grid.Item(1, r).Style.SelectionForeColor = Color.Empty
        Next
    End Sub

    ''' <summary>
    ''' Swaps two players' on-court slots, logs it and sounds the sub horn.
    ''' </summary>
    Sub swapslots(grid As DataGridView, a As Integer, b As Integer)
        Dim slotA As String = grid.Item(3, a).Value
        Dim slotB As String = grid.Item(3, b).Value
        grid.Item(3, a).Value = slotB
        grid.Item(3, b).Value = slotA
        If slotA = "" Then
            pxp.Text = grid.Item(1, a).Value & " checks in for " & grid.Item(1, b).Value & "."
        ElseIf slotB = "" Then
            pxp.Text = grid.Item(1, b).Value & " checks in for " & grid.Item(1, a).Value & "."
        Else
            pxp.Text = grid.Item(1, a).Value & " and " & grid.Item(1, b).Value & " swap positions."
        End If
        SoundIs = "horn"
        play_sound()
        pxp.Refresh()
        If pxp.Text <> dupepxp Then pxpbox.AppendText(Environment.NewLine & "(" & quarter & ") " & _
            Clock.Text & "   " & vscore & "-" & hscore & pxpbox_spacer & pxp.Text) : pxpbox.Refresh()
        dupepxp = pxp.Text
    End Sub

    Private Sub vchangecoach_Click(sender As Object, e As EventArgs) Handles vchangecoach.Click
        vCPUcoach = Not vCPUcoach
        If vCPUcoach = True Then vchangecoach.Text = "CPU" Else vchangecoach.Text = "HUMAN"
    End Sub

    Private Sub hchangecoach_Click(sender As Object, e As EventArgs) Handles hchangecoach.Click
        hCPUcoach = Not hCPUcoach
        If hCPUcoach = True Then hchangecoach.Text = "CPU" Else hchangecoach.Text = "HUMAN"
    End Sub

    ''' <summary>
    ''' A CPU coach's calls for the next possession: the offence and defence by the score and the
    ''' clock, and a bench player at the same position (any bench player if none) for a player who
    ''' has fouled out.
    ''' </summary>
    Sub cpucoach(offense As ComboBox, defense As ComboBox, lead As Integer, grid As DataGridView, pf() As Integer)
        Dim late As Boolean = quarter >= periods() And time <= 180
        Dim playcall As String = "Normal Offense"
        If time <= 24 And offense.FindString("Last Shot 2") >= 0 Then
            If lead = -3 Then playcall = "Last Shot 3" Else playcall = "Last Shot 2"
        ElseIf late And lead < -6 Then
            playcall = "3-point Offense"
        ElseIf late And lead > 6 Then
            playcall = "Slow Offense"
        End If
        offense.SelectedIndex = offense.FindString(playcall)
        If late And time <= 60 And lead < 0 And lead >= -6 Then
            defense.SelectedIndex = defense.FindStringExact("Foul")
        ElseIf late And lead < -6 Then
            defense.SelectedIndex = defense.FindStringExact("Press")
        Else
            defense.SelectedIndex = defense.FindStringExact("Normal")
        End If

        For r = 0 To 11
            If grid.Item(3, r).Value <> "" And pf(r) >= Foul_Out Then
                Dim b As Integer = -1
                For k = 0 To 11
                    If grid.Item(3, k).Value = "" And Len(grid.Item(1, k).Value) >= 3 And pf(k) < Foul_Out Then
                        If grid.Item(0, k).Value = grid.Item(0, r).Value Then b = k : Exit For
                        If b = -1 Then b = k
                    End If
                Next
                If b >= 0 Then swapslots(grid, r, b)
            End If
        Next
    End Sub

#End Region

#Region "back and exit"

    Private Sub backbutton_Click(sender As Object, e As EventArgs) Handles backbutton.Click
        Dim teneniermain As Integer
        teneniermain = MsgBox("Are you sure you want to return to the main menu?", vbYesNo, "PELNORIX Pro Basketball")
        If teneniermain = MsgBoxResult.Yes Then
            Timer1.Enabled = False
            Intro.Show()
            Dispose()
        End If
    End Sub

    Private Sub exitbutton_Click(sender As Object, e As EventArgs) Handles exitbutton.Click
        Dim teneniermain As Integer
        teneniermain = MsgBox("Are you sure you want to exit?", vbYesNo, "PELNORIX Pro Basketball")
        If teneniermain = MsgBoxResult.Yes Then
            Application.Exit()
        End If
    End Sub

#End Region

End Class
