Partial Public Class TeamSelect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the game's rules in GameState from this screen's controls, the jersey colours shown and
    ''' the starters as last arranged (column 2), then opens Gamecenter and closes this screen.
    ''' </summary>
    Private Sub Advance_Click(sender As Object, e As EventArgs) Handles Advance.Click
        Format_Is = formattype.Text
        MaxClock = periodclocktype.Text
        MaxTime = CInt(Microsoft.VisualBasic.Left(MaxClock, 2)) * 60
        ShotClock = shotclocktype.Text
        If foulouttype.Text = "5 fouls" Then Foul_Out = 5 Else Foul_Out = 6
        Tech_Is = technicalfoultype.Text
        Select Case TimeoutSituation.Text
            Case "NBA 17-18"
                TimeoutStyle = "NBANEW"
                vfullTOs = 7
                v20TOs = 0
            Case "NBA (old)"
                TimeoutStyle = "NBAOLD"
                vfullTOs = 6
                v20TOs = 1
            Case "4 Full, 2 (:30)s"
                TimeoutStyle = "4FULL"
                vfullTOs = 4
                v20TOs = 2
            Case Else
                TimeoutStyle = "3FULL"
                vfullTOs = 3
                v20TOs = 2
        End Select
        hfullTOs = vfullTOs
        h20TOs = v20TOs
        injuriesallowed = AllowInjuries.Checked
        Fast_Autosim = Speed_Sim.Checked
        isPlayoff = PlayoffBox.Checked
        ' Neutral Site takes the home court's edge away and names the arena typed here.
        HomeCourtAdvantage = Not HCAdv.Checked
        If HCAdv.Checked = True Then
            Arena_name = NName.Text
            Arena_capacity = CInt(Val(NCapacity.Text))
        Else
            Arena_name = hraw(3)
            Arena_capacity = 0
        End If
        Sound = soundbutton.Text = "SOUND ON"
        vCPUcoach = vcoachbutton.Text = "CPU COACH"
        hCPUcoach = hcoachbutton.Text = "CPU COACH"

        RoadTextRfinal = visitorname.ForeColor.R
        RoadTextGfinal = visitorname.ForeColor.G
        RoadTextBfinal = visitorname.ForeColor.B
        RoadBGRfinal = visitorname.BackColor.R
        RoadBGGfinal = visitorname.BackColor.G
        RoadBGBfinal = visitorname.BackColor.B
        RoadAccentRfinal = vaccent.BackColor.R
        RoadAccentGfinal = vaccent.BackColor.G
        RoadAccentBfinal = vaccent.BackColor.B
        HomeTextRfinal = homename.ForeColor.R
        HomeTextGfinal = homename.ForeColor.G
        HomeTextBfinal = homename.ForeColor.B
        HomeBGRfinal = homename.BackColor.R
        HomeBGGfinal = homename.BackColor.G
        HomeBGBfinal = homename.BackColor.B
        HomeAccentRfinal = haccent.BackColor.R
        HomeAccentGfinal = haccent.BackColor.G
        HomeAccentBfinal = haccent.BackColor.B

        ' The starter mark is the slot in brackets, four characters wide; the bench gets four
        ' spaces, as the stats save and export read it.
        For k As Integer = 0 To 11
            vstarterID(k) = "    "
            hstarterID(k) = "    "
            If Visitorteam.Item(2, k).Value <> "" Then vstarterID(k) = ("(" & Visitorteam.Item(2, k).Value & ")").PadRight(4)
            If Hometeam.Item(2, k).Value <> "" Then hstarterID(k) = ("(" & Hometeam.Item(2, k).Value & ")").PadRight(4)
        Next

        Gamecenter.Show()
        Close()
    End Sub
End Class
