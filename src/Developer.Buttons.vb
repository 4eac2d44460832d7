' Button handlers for the team developer form. Develop calls goDEVELOP and then swaps the panels
' so the team is shown and saving becomes available. Save writes the shared vraw array to a
' comma-separated text file in a fixed line layout that ends with a variable-length tail. Back
' asks for confirmation before returning to the Intro form and disposing this one.
Imports System.IO
Partial Public Class Developer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The button is disabled after the first click, so goDEVELOP runs once per form instance and
    ''' the panel swap is not repeated.
    ''' </summary>
    Private Sub DevelopButton_Click(sender As Object, e As EventArgs) Handles DevelopButton.Click
        goDEVELOP()
        Panel1.Visible = False
        Visitorteam.Visible = True
        DevelopButton.Enabled = False
        saveButton.Visible = True
    End Sub

    ''' <summary>
    ''' vraw must already be filled when this runs, because UBound throws on an array that is
    ''' Nothing.
    ''' </summary>
    Private Sub saveButton_Click(sender As Object, e As EventArgs) Handles saveButton.Click
        Dim savefile As New SaveFileDialog()
        savefile.FileName = RoadBG.Text
        ' The starting folder comes from the settings value that step 24 updates after each
        ' successful save, so the next dialog opens where the last file went.
        savefile.InitialDirectory = My.Settings.InitialDevSave
        savefile.Filter = "PELNORIX Basketball Team files (*.pelnorix)|*.pelnorix"
        savefile.FilterIndex = 2
        savefile.RestoreDirectory = True
        ' A cancelled dialog skips everything: no settings change, no file and no message.
        If savefile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim InitialDirectory As String
            InitialDirectory = Path.GetDirectoryName(savefile.FileName)
            My.Settings.InitialDevSave = InitialDirectory
            ' A file of 196 or 197 fields loads, so the two last fields are added empty before writing.
            If UBound(vraw) < 197 Then ReDim Preserve vraw(197)
            ' Passing False overwrites any existing file rather than appending to it. The Using
            ' block closes the file before the success message appears.
            Using sw As New StreamWriter(savefile.FileName, False)
                'Obtain vraw Values
                sw.WriteLine(vraw(0) & "," & vraw(1) & "," & vraw(2) & "," & vraw(3) & ",")
                sw.WriteLine(vraw(4) & "," & vraw(5) & "," & vraw(6) & ",")
                sw.WriteLine(vraw(7) & "," & vraw(8) & "," & vraw(9) & ",")
                sw.WriteLine(vraw(10) & "," & vraw(11) & "," & vraw(12) & ",")
                sw.WriteLine(vraw(13) & "," & vraw(14) & "," & vraw(15) & ",")
                sw.WriteLine(vraw(16) & "," & vraw(17) & "," & vraw(18) & ",")
                sw.WriteLine(vraw(19) & "," & vraw(20) & "," & vraw(21) & ",")
                sw.WriteLine(vraw(22) & "," & vraw(23) & "," & vraw(24) & "," & vraw(25) & "," & vraw(26) & "," & vraw(27) & "," & vraw(28) & "," & vraw(29) & "," & vraw(30) & "," & vraw(31) & "," & vraw(32) & ",")
                sw.WriteLine(vraw(33) & "," & vraw(34) & "," & vraw(35) & "," & vraw(36) & "," & vraw(37) & "," & vraw(38) & "," & vraw(39) & "," & vraw(40) & "," & vraw(41) & "," & vraw(42) & "," & vraw(43) & ",")
                sw.WriteLine(vraw(44) & "," & vraw(45) & "," & vraw(46) & "," & vraw(47) & "," & vraw(48) & "," & vraw(49) & "," & vraw(50) & "," & vraw(51) & "," & vraw(52) & "," & vraw(53) & "," & vraw(54) & ",")
                sw.WriteLine(vraw(55) & "," & vraw(56) & "," & vraw(57) & "," & vraw(58) & "," & vraw(59) & "," & vraw(60) & "," & vraw(61) & "," & vraw(62) & "," & vraw(63) & "," & vraw(64) & "," & vraw(65) & ",")
                sw.WriteLine(vraw(66) & "," & vraw(67) & "," & vraw(68) & "," & vraw(69) & "," & vraw(70) & "," & vraw(71) & "," & vraw(72) & "," & vraw(73) & "," & vraw(74) & "," & vraw(75) & "," & vraw(76) & ",")
                sw.WriteLine(vraw(77) & "," & vraw(78) & "," & vraw(79) & "," & vraw(80) & "," & vraw(81) & "," & vraw(82) & "," & vraw(83) & "," & vraw(84) & "," & vraw(85) & "," & vraw(86) & "," & vraw(87) & ",")
                sw.WriteLine(vraw(88) & "," & vraw(89) & "," & vraw(90) & "," & vraw(91) & "," & vraw(92) & "," & vraw(93) & "," & vraw(94) & "," & vraw(95) & "," & vraw(96) & "," & vraw(97) & "," & vraw(98) & ",")
                sw.WriteLine(vraw(99) & "," & vraw(100) & "," & vraw(101) & "," & vraw(102) & "," & vraw(103) & "," & vraw(104) & "," & vraw(105) & "," & vraw(106) & "," & vraw(107) & "," & vraw(108) & "," & vraw(109) & ",")
                sw.WriteLine(vraw(110) & "," & vraw(111) & "," & vraw(112) & "," & vraw(113) & "," & vraw(114) & "," & vraw(115) & "," & vraw(116) & "," & vraw(117) & "," & vraw(118) & "," & vraw(119) & "," & vraw(120) & ",")
                sw.WriteLine(vraw(121) & "," & vraw(122) & "," & vraw(123) & "," & vraw(124) & "," & vraw(125) & "," & vraw(126) & "," & vraw(127) & "," & vraw(128) & "," & vraw(129) & "," & vraw(130) & "," & vraw(131) & ",")
                sw.WriteLine(vraw(132) & "," & vraw(133) & "," & vraw(134) & "," & vraw(135) & "," & vraw(136) & "," & vraw(137) & "," & vraw(138) & "," & vraw(139) & "," & vraw(140) & "," & vraw(141) & "," & vraw(142) & ",")
                sw.WriteLine(vraw(143) & "," & vraw(144) & "," & vraw(145) & "," & vraw(146) & "," & vraw(147) & "," & vraw(148) & "," & vraw(149) & "," & vraw(150) & "," & vraw(151) & "," & vraw(152) & "," & vraw(153) & ",")
                sw.WriteLine(vraw(154) & "," & vraw(155) & "," & vraw(156) & "," & vraw(157) & "," & vraw(158) & ",")
                sw.WriteLine(vraw(159) & ",")
                sw.WriteLine(vraw(160) & "," & vraw(161) & "," & vraw(162) & ",")
                sw.WriteLine(vraw(163) & "," & vraw(164) & "," & vraw(165) & ",")
                sw.WriteLine(vraw(166) & "," & vraw(167) & "," & vraw(168) & ",")
                sw.WriteLine(vraw(169) & "," & vraw(170) & "," & vraw(171) & ",")
                sw.WriteLine(vraw(172) & "," & vraw(173) & "," & vraw(174) & ",")
                sw.WriteLine(vraw(175) & "," & vraw(176) & "," & vraw(177) & ",")
                sw.WriteLine(vraw(178) & "," & vraw(179) & "," & vraw(180) & ",")
                sw.WriteLine(vraw(181) & "," & vraw(182) & "," & vraw(183) & ",")
                sw.WriteLine(vraw(184) & "," & vraw(185) & "," & vraw(186) & ",")
                sw.WriteLine(vraw(187) & "," & vraw(188) & "," & vraw(189) & ",")
                sw.WriteLine(vraw(190) & "," & vraw(191) & "," & vraw(192) & ",")
                sw.WriteLine(vraw(193) & "," & vraw(194) & "," & vraw(195) & ",")
                ' This is the only line without a trailing comma. It holds 196 and 197 and the fields
                ' after them as they were loaded (a third jersey is 198–206).
                sw.WriteLine(String.Join(",", vraw, 196, UBound(vraw) - 195))
            End Using
            ' This runs only after the Using block ends, so the file has been written and closed
            ' when the user is told it was saved.
            MessageBox.Show("Your team has been saved successfully.")
        End If
    End Sub

    ''' <summary>
    ''' Yes shows Intro and then disposes this form, so its unsaved state is lost. No leaves the
    ''' form in place.
    ''' </summary>
    Private Sub backButton_Click(sender As Object, e As EventArgs) Handles backButton.Click
        Dim teneniermain As Integer
        teneniermain = MsgBox("Are you sure you want to return to the main menu?", vbYesNo, "PELNORIX Pro Basketball")
        If teneniermain = MsgBoxResult.Yes Then
            Intro.Show()
            ' Intro is shown before Dispose, so a visible form is already open when this one is
            ' released.
            Dispose()
        Else
            ' Calling Show again keeps the form displayed when the user answers No.
            Show()
        End If
    End Sub
End Class
