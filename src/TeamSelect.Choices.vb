' Handles the home team's jersey button and stores the game options picked on this screen. Each
' jersey click steps the button caption to the next jersey, reads that jersey's name, background
' and accent colours from hraw, and then repaints the Hometeam grid cells with the name label's
' colours. Each option handler writes its control's value to My.Settings as soon as it changes,
' and Load puts those values back into the controls. Because setting a control in Load raises its
' handler, each restored value is also written straight back to the settings.
Partial Public Class TeamSelect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The caption drives the cycle: ROAD goes to HOME, and HOME goes to THIRD when isHome3rd is
    ''' True, or back to ROAD when it is not. Any other caption goes to ROAD. Each jersey takes nine
    ''' consecutive hraw entries, in the order name text, name background, then accent. Road uses 4
    ''' to 12, home uses 13 to 21 and third uses 198 to 206. Every entry must lie from 0 to 255, or
    ''' Color.FromArgb throws ArgumentException.
    ''' </summary>
    Private Sub hjerseysel_Click(sender As Object, e As EventArgs) Handles hjerseysel.Click
        ' This is an exact, case-sensitive match on the caption, so the strings here must match
        ' the ones assigned below.
        If hjerseysel.Text = "ROAD JERSEY" Then
            hjerseysel.Text = "HOME JERSEY"
            homename.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            homename.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            haccent.BackColor = Color.FromArgb(hraw(19), hraw(20), hraw(21))
        ElseIf hjerseysel.Text = "HOME JERSEY" Then
            ' With no third jersey the cycle has only two steps. For example, a click on HOME
            ' gives ROAD, and the next click gives HOME again.
            If isHome3rd = True Then
                hjerseysel.Text = "THIRD JERSEY"
                homename.ForeColor = Color.FromArgb(hraw(198), hraw(199), hraw(200))
                homename.BackColor = Color.FromArgb(hraw(201), hraw(202), hraw(203))
                haccent.BackColor = Color.FromArgb(hraw(204), hraw(205), hraw(206))
            Else
                hjerseysel.Text = "ROAD JERSEY"
                ' ROAD JERSEY
                homename.ForeColor = Color.FromArgb(hraw(4), hraw(5), hraw(6))
                homename.BackColor = Color.FromArgb(hraw(7), hraw(8), hraw(9))
                haccent.BackColor = Color.FromArgb(hraw(10), hraw(11), hraw(12))
            End If
        Else
            ' This branch catches THIRD JERSEY and any caption the button starts with that is not
            ' one of the two tested above, so the cycle always comes back to the road colours.
            hjerseysel.Text = "ROAD JERSEY"
            ' ROAD JERSEY
            homename.ForeColor = Color.FromArgb(hraw(4), hraw(5), hraw(6))
            homename.BackColor = Color.FromArgb(hraw(7), hraw(8), hraw(9))
            haccent.BackColor = Color.FromArgb(hraw(10), hraw(11), hraw(12))
        End If
        ' The loop puts n from 0 to 14 in the first index and 0 to 11 in the second, so Hometeam
        ' must have at least that many positions in each dimension. The grid always takes its
        ' colours from homename, which is why the label has to be painted first.
        For n As Integer = 0 To 14
            Hometeam(n, 0).Style.BackColor = homename.BackColor
            Hometeam(n, 1).Style.BackColor = homename.BackColor
            Hometeam(n, 2).Style.BackColor = homename.BackColor
            Hometeam(n, 3).Style.BackColor = homename.BackColor
            Hometeam(n, 4).Style.BackColor = homename.BackColor
            Hometeam(n, 5).Style.BackColor = homename.BackColor
            Hometeam(n, 6).Style.BackColor = homename.BackColor
            Hometeam(n, 7).Style.BackColor = homename.BackColor
            Hometeam(n, 8).Style.BackColor = homename.BackColor
            Hometeam(n, 9).Style.BackColor = homename.BackColor
            Hometeam(n, 10).Style.BackColor = homename.BackColor
            Hometeam(n, 11).Style.BackColor = homename.BackColor
            Hometeam(n, 0).Style.ForeColor = homename.ForeColor
            Hometeam(n, 1).Style.ForeColor = homename.ForeColor
            Hometeam(n, 2).Style.ForeColor = homename.ForeColor
            Hometeam(n, 3).Style.ForeColor = homename.ForeColor
            Hometeam(n, 4).Style.ForeColor = homename.ForeColor
            Hometeam(n, 5).Style.ForeColor = homename.ForeColor
            Hometeam(n, 6).Style.ForeColor = homename.ForeColor
            Hometeam(n, 7).Style.ForeColor = homename.ForeColor
            Hometeam(n, 8).Style.ForeColor = homename.ForeColor
            Hometeam(n, 9).Style.ForeColor = homename.ForeColor
            Hometeam(n, 10).Style.ForeColor = homename.ForeColor
            Hometeam(n, 11).Style.ForeColor = homename.ForeColor
            ' The selection colours are set equal to the normal colours, so a selected cell looks
            ' the same as an unselected one.
            Hometeam(n, 0).Style.SelectionBackColor = homename.BackColor
            Hometeam(n, 1).Style.SelectionBackColor = homename.BackColor
            Hometeam(n, 2).Style.SelectionBackColor = homename.BackColor
            Hometeam(n, 3).Style.SelectionBackColor = homename.BackColor
            Hometeam(n, 4).Style.SelectionBackColor = homename.BackColor
            Hometeam(n, 5).Style.SelectionBackColor = homename.BackColor
            Hometeam(n, 6).Style.SelectionBackColor = homename.BackColor
            Hometeam(n, 7).Style.SelectionBackColor = homename.BackColor
            Hometeam(n, 8).Style.SelectionBackColor = homename.BackColor
            Hometeam(n, 9).Style.SelectionBackColor = homename.BackColor
            Hometeam(n, 10).Style.SelectionBackColor = homename.BackColor
            Hometeam(n, 11).Style.SelectionBackColor = homename.BackColor
            Hometeam(n, 0).Style.SelectionForeColor = homename.ForeColor
            Hometeam(n, 1).Style.SelectionForeColor = homename.ForeColor
            Hometeam(n, 2).Style.SelectionForeColor = homename.ForeColor
            Hometeam(n, 3).Style.SelectionForeColor = homename.ForeColor
            Hometeam(n, 4).Style.SelectionForeColor = homename.ForeColor
            Hometeam(n, 5).Style.SelectionForeColor = homename.ForeColor
            Hometeam(n, 6).Style.SelectionForeColor = homename.ForeColor
            Hometeam(n, 7).Style.SelectionForeColor = homename.ForeColor
            Hometeam(n, 8).Style.SelectionForeColor = homename.ForeColor
            Hometeam(n, 9).Style.SelectionForeColor = homename.ForeColor
            Hometeam(n, 10).Style.SelectionForeColor = homename.ForeColor
            Hometeam(n, 11).Style.SelectionForeColor = homename.ForeColor
        Next
    End Sub

    ' Read before InitializeComponent, whose Text and Checked values run the TextChanged and
    ' CheckedChanged handlers below and so overwrite these settings before Load.
    Private ReadOnly savedNeuName As String = My.Settings.InitialNeuName, savedNewCap As String = My.Settings.InitialNewCap, savedInjuries As Boolean = My.Settings.InitialInjuries

    ''' <summary>
    ''' Puts back the choices saved by the handlers of this screen. A blank saved text keeps the
    ''' designer's caption. Speed_Sim comes before the captions, as its handler changes the coaches
    ''' and sound.
    ''' </summary>
    Private Sub TeamSelect_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' A stored index must be -1 or less than the item count, or setting SelectedIndex throws
        ' ArgumentOutOfRangeException. Each assignment raises the matching SelectedIndexChanged
        ' handler, which saves the same value back.
        formattype.SelectedIndex = My.Settings.InitialFormat
        periodclocktype.SelectedIndex = My.Settings.InitialClock
        shotclocktype.SelectedIndex = My.Settings.InitialShotClock
        foulouttype.SelectedIndex = My.Settings.InitialFoulOut
        technicalfoultype.SelectedIndex = My.Settings.InitialTechFoul
        TimeoutSituation.SelectedIndex = My.Settings.InitialTimeouts
        ' This uses the saved field rather than My.Settings.InitialInjuries, which the
        ' CheckedChanged handler may already have changed.
        AllowInjuries.Checked = savedInjuries
        HCAdv.Checked = My.Settings.InitialNeutral
        PlayoffBox.Checked = My.Settings.InitialPlayoff
        ' Setting Text raises NName_TextChanged, which stores the same text again.
        If savedNeuName <> "" Then NName.Text = savedNeuName
        If savedNewCap <> "" Then NCapacity.Text = savedNewCap
        ' This checkbox is set before the three captions below, so the stored captions are the
        ' ones that remain.
        Speed_Sim.Checked = My.Settings.InitialAutosim
        ' The setting name InititalSound is used exactly as it is spelled in the project settings.
        If My.Settings.InititalSound <> "" Then soundbutton.Text = My.Settings.InititalSound
        If My.Settings.InitialVCoach <> "" Then vcoachbutton.Text = My.Settings.InitialVCoach
        If My.Settings.InitialHCoach <> "" Then hcoachbutton.Text = My.Settings.InitialHCoach
    End Sub

    Private Sub formattype_SelectedIndexChanged(sender As Object, e As EventArgs) Handles formattype.SelectedIndexChanged
        ' The value is written to My.Settings as soon as it changes, so the next Load in the same
        ' session reads it back. A value of -1, meaning no selection, is stored as it is.
        My.Settings.InitialFormat = formattype.SelectedIndex
    End Sub

    Private Sub periodclocktype_SelectedIndexChanged(sender As Object, e As EventArgs) Handles periodclocktype.SelectedIndexChanged
        My.Settings.InitialClock = periodclocktype.SelectedIndex
    End Sub

    Private Sub shotclocktype_SelectedIndexChanged(sender As Object, e As EventArgs) Handles shotclocktype.SelectedIndexChanged
        My.Settings.InitialShotClock = shotclocktype.SelectedIndex
    End Sub

    Private Sub foulouttype_SelectedIndexChanged(sender As Object, e As EventArgs) Handles foulouttype.SelectedIndexChanged
        My.Settings.InitialFoulOut = foulouttype.SelectedIndex
    End Sub

    Private Sub technicalfoultype_SelectedIndexChanged(sender As Object, e As EventArgs) Handles technicalfoultype.SelectedIndexChanged
        My.Settings.InitialTechFoul = technicalfoultype.SelectedIndex
    End Sub

    Private Sub TimeoutSituation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TimeoutSituation.SelectedIndexChanged
        My.Settings.InitialTimeouts = TimeoutSituation.SelectedIndex
    End Sub

    ''' <summary>
    ''' The setting simply mirrors Checked, so the branches amount to My.Settings.InitialInjuries =
    ''' AllowInjuries.Checked.
    ''' </summary>
    Private Sub AllowInjuries_CheckedChanged(sender As Object, e As EventArgs) Handles AllowInjuries.CheckedChanged
        If AllowInjuries.Checked Then
            My.Settings.InitialInjuries = True
        Else
            My.Settings.InitialInjuries = False
        End If
    End Sub
    ''' <summary>
    ''' This stores the state that Load reads back into PlayoffBox from My.Settings.InitialPlayoff.
    ''' </summary>
    Private Sub PlayoffBox_CheckedChanged(sender As Object, e As EventArgs) Handles PlayoffBox.CheckedChanged
        If PlayoffBox.Checked Then
            My.Settings.InitialPlayoff = True
        Else
            My.Settings.InitialPlayoff = False
        End If
    End Sub

    ''' <summary>
    ''' This runs on every keystroke. Clearing the box stores "", which Load treats as a reason to
    ''' keep the designer's caption.
    ''' </summary>
    Private Sub NName_TextChanged(sender As Object, e As EventArgs) Handles NName.TextChanged
        My.Settings.InitialNeuName = NName.Text
    End Sub

    ''' <summary>
    ''' The capacity is stored as raw text and is not checked to be a number. Like the name, a blank
    ''' value is skipped by Load.
    ''' </summary>
    Private Sub NCapacity_TextChanged(sender As Object, e As EventArgs) Handles NCapacity.TextChanged
        My.Settings.InitialNewCap = NCapacity.Text
    End Sub
End Class
