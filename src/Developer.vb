' Loads a saved team record into the developer form and keeps the stat entry boxes numeric. The
' load handler asks for a .pelnorix file, joins its lines into one string and splits it on commas
' into the class-level vraw array. From fixed field positions it fills the team colour labels,
' twelve rows of the Visitorteam grid, the player name and position labels, and the starter marks
' in grid column 2. It then empties every stat box and shows or hides each player's position,
' minutes and games boxes depending on whether that player's name is filled. The folder of the
' last team picked is kept in My.Settings.InitialDevLoad for the next dialog. The KeyPress
' handlers are independent of the load, letting only digits and Backspace into the stat boxes.
Imports System.Drawing.Printing
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Partial Public Class Developer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole load in one pass on the UI thread: pick a file, read it, check the fields,
    ''' rebuild the grid and labels, reset the stat boxes, then reveal the panel. Nothing is caught
    ''' here, so a bad number or index later in the record raises out of this handler. Anything
    ''' already changed by then, such as the cleared grid or new colours, stays changed.
    ''' </summary>
    Private Sub LOAD_BUTTON_Click(sender As Object, e As EventArgs) Handles LOAD_BUTTON.Click
        Dim vread As String = ""

        OpenFileDialog1.Title = "Please Select a Team"
        ' Clearing the name first matters because a cancelled dialog leaves FileName as it was, so
        ' without this a previous pick would be loaded again.
        OpenFileDialog1.FileName = ""
        ' The dialog opens in the folder of the last team picked, because a successful pick writes
        ' that folder back to this setting below.
        OpenFileDialog1.InitialDirectory = My.Settings.InitialDevLoad
        OpenFileDialog1.Filter = "PELNORIX Pro Basketball Team Files (.pelnorix) | *.pelnorix"
        OpenFileDialog1.ShowDialog()
        Dim filePath As String = OpenFileDialog1.FileName

        ' The dialog's result is not read; on Cancel the path is the empty string set above,
        ' File.Exists returns False for it, and the handler ends with nothing changed.
        If IO.File.Exists(filePath) = True Then
            Dim checkExt As String = IO.Path.GetExtension(filePath)
            ' The folder is remembered as soon as the file exists, even when the extension test
            ' below then turns the file away.
            Dim configPath = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
            My.Settings.InitialDevLoad = configPath

            ' The comparison is exact and case-sensitive, so a file ending in ".PELNORIX" is not
            ' loaded and no message is shown.
            If checkExt = ".pelnorix" Then
                ' Each ReadLine drops the line break and the pieces are joined with nothing
                ' between them. A record spread over several lines therefore splits correctly only
                ' if each line ends with a comma; otherwise the last field of one line merges with
                ' the first of the next, e.g. lines "abc" and "12,7" give "abc12,7".
                Dim reader As New IO.StreamReader(filePath)
                If IO.File.Exists(filePath) Then
                    ' Peek returns -1 at end of stream, so an empty file yields an empty string,
                    ' which then goes to the field check below.
                    While reader.Peek <> -1
                        vread += reader.ReadLine()

                    End While
                    reader.Close()
                Else
                    MsgBox("File Does Not Exist")
                End If

                Dim vpos As Integer = 0
                ' A short or malformed file leaves the team on screen as it is.
                If Not TeamFieldsValid(vread.Split(","), 4) Then Exit Sub
                ' Old rows go first so that the twelve rows added below become rows 0 to 11, which
                ' the index-based colour loops and the starter marks rely on.
                Visitorteam.Rows.Clear()
                vsubA = 12
                ' The file is one comma-separated record with fixed field positions, and nothing
                ' handles quoting. A comma inside a name shifts every later index. The record must
                ' have at least 196 fields (indexes 0 to 195).
                vraw = vread.Split(",")
                vpos = 0
                For vpos = 0 To UBound(vraw)

                Next

                ' Field 0 is the team name shown on the colour label; fields 1 to 3 and 13 to 21
                ' are not read by this handler.
                RoadBG.Text = vraw(0)
                ' Each colour is three text fields converted implicitly to Integer: fields 4 to 6
                ' give the label's text colour, 7 to 9 its fill, and 10 to 12 the accent strip.
                ' For example "0","0","128" gives navy. A value outside 0 to 255 makes
                ' Color.FromArgb throw ArgumentException, and a field that is not a number fails
                ' the conversion.
                RoadBG.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
                RoadBG.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
                RoadAccent.BackColor = Color.FromArgb(vraw(10), vraw(11), vraw(12))
                ' Refresh repaints the labels at once with the new colours instead of waiting for
                ' the next paint.
                RoadAccent.Refresh()
                RoadAccent.Visible = True
                RoadBG.Refresh()
                ' Rows are fixed at 17 pixels and cannot be resized or auto-sized; the template is
                ' set before any row is added so every new row takes that height.
                Visitorteam.AllowUserToResizeRows = False
                Visitorteam.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
                Visitorteam.RowTemplate.Height = 17

                ' Each player has an 11-field block starting at 22 + 11 * (n - 1): its first two
                ' fields fill columns 0 and 1, column 2 is left blank for the starter mark, and
                ' the other nine fill columns 3 to 11. Columns 12 to 14 come from a separate
                ' 3-field block at 160 + 3 * (n - 1). Player 1 uses 22 to 32 and 160 to 162; field
                ' 159 is never read.
                Dim row1 As String() = {vraw(22), vraw(23), "", vraw(24), vraw(25), vraw(26), vraw(27), vraw(28), vraw(29), vraw(30), vraw(31), vraw(32), vraw(160), vraw(161), vraw(162)}
                ' Rows.Add fills cells left to right from the array, and any columns past the
                ' fifteenth start empty.
                Visitorteam.Rows.Add(row1)
                Dim row2 As String() = {vraw(33), vraw(34), "", vraw(35), vraw(36), vraw(37), vraw(38), vraw(39), vraw(40), vraw(41), vraw(42), vraw(43), vraw(163), vraw(164), vraw(165)}
                Visitorteam.Rows.Add(row2)
                ' Player 3 traced: the block starts at 22 + 11 * 2 = 44, giving 44 and 45, then 46
                ' to 54; the extra block starts at 160 + 3 * 2 = 166, giving 166 to 168.
                Dim row3 As String() = {vraw(44), vraw(45), "", vraw(46), vraw(47), vraw(48), vraw(49), vraw(50), vraw(51), vraw(52), vraw(53), vraw(54), vraw(166), vraw(167), vraw(168)}
                Visitorteam.Rows.Add(row3)
                Dim row4 As String() = {vraw(55), vraw(56), "", vraw(57), vraw(58), vraw(59), vraw(60), vraw(61), vraw(62), vraw(63), vraw(64), vraw(65), vraw(169), vraw(170), vraw(171)}
                Visitorteam.Rows.Add(row4)
                Dim row5 As String() = {vraw(66), vraw(67), "", vraw(68), vraw(69), vraw(70), vraw(71), vraw(72), vraw(73), vraw(74), vraw(75), vraw(76), vraw(172), vraw(173), vraw(174)}
                Visitorteam.Rows.Add(row5)
                Dim row6 As String() = {vraw(77), vraw(78), "", vraw(79), vraw(80), vraw(81), vraw(82), vraw(83), vraw(84), vraw(85), vraw(86), vraw(87), vraw(175), vraw(176), vraw(177)}
                Visitorteam.Rows.Add(row6)
                Dim row7 As String() = {vraw(88), vraw(89), "", vraw(90), vraw(91), vraw(92), vraw(93), vraw(94), vraw(95), vraw(96), vraw(97), vraw(98), vraw(178), vraw(179), vraw(180)}
                Visitorteam.Rows.Add(row7)
                Dim row8 As String() = {vraw(99), vraw(100), "", vraw(101), vraw(102), vraw(103), vraw(104), vraw(105), vraw(106), vraw(107), vraw(108), vraw(109), vraw(181), vraw(182), vraw(183)}
                Visitorteam.Rows.Add(row8)
                Dim row9 As String() = {vraw(110), vraw(111), "", vraw(112), vraw(113), vraw(114), vraw(115), vraw(116), vraw(117), vraw(118), vraw(119), vraw(120), vraw(184), vraw(185), vraw(186)}
                Visitorteam.Rows.Add(row9)
                Dim row10 As String() = {vraw(121), vraw(122), "", vraw(123), vraw(124), vraw(125), vraw(126), vraw(127), vraw(128), vraw(129), vraw(130), vraw(131), vraw(187), vraw(188), vraw(189)}
                Visitorteam.Rows.Add(row10)
                Dim row11 As String() = {vraw(132), vraw(133), "", vraw(134), vraw(135), vraw(136), vraw(137), vraw(138), vraw(139), vraw(140), vraw(141), vraw(142), vraw(190), vraw(191), vraw(192)}
                Visitorteam.Rows.Add(row11)
                ' Player 12's block ends at 153, right before the starter fields at 154, and its
                ' extra cells take 193 to 195, the highest index read.
                Dim row12 As String() = {vraw(143), vraw(144), "", vraw(145), vraw(146), vraw(147), vraw(148), vraw(149), vraw(150), vraw(151), vraw(152), vraw(153), vraw(193), vraw(194), vraw(195)}
                Visitorteam.Rows.Add(row12)

                vpos = 0

                ' Every cell in columns 0 to 22 of all twelve rows is set to black on white, with
                ' the selection colours matching so a selected cell looks the same as an
                ' unselected one. The grid therefore needs at least 23 columns, or Cells(vpos)
                ' throws ArgumentOutOfRangeException.
                For vpos = 0 To 22
                    Visitorteam.Rows(0).Cells(vpos).Style.SelectionForeColor = Color.Black
                    Visitorteam.Rows(0).Cells(vpos).Style.ForeColor = Color.Black
                    Visitorteam.Rows(0).Cells(vpos).Style.SelectionBackColor = Color.White
                    Visitorteam.Rows(0).Cells(vpos).Style.BackColor = Color.White

                    Visitorteam.Rows(1).Cells(vpos).Style.SelectionForeColor = Color.Black
                    Visitorteam.Rows(1).Cells(vpos).Style.ForeColor = Color.Black
                    Visitorteam.Rows(1).Cells(vpos).Style.SelectionBackColor = Color.White
                    Visitorteam.Rows(1).Cells(vpos).Style.BackColor = Color.White

                    Visitorteam.Rows(2).Cells(vpos).Style.SelectionForeColor = Color.Black
                    Visitorteam.Rows(2).Cells(vpos).Style.ForeColor = Color.Black
                    Visitorteam.Rows(2).Cells(vpos).Style.SelectionBackColor = Color.White
                    Visitorteam.Rows(2).Cells(vpos).Style.BackColor = Color.White

                    Visitorteam.Rows(3).Cells(vpos).Style.SelectionForeColor = Color.Black
                    Visitorteam.Rows(3).Cells(vpos).Style.ForeColor = Color.Black
                    Visitorteam.Rows(3).Cells(vpos).Style.SelectionBackColor = Color.White
                    Visitorteam.Rows(3).Cells(vpos).Style.BackColor = Color.White

                    Visitorteam.Rows(4).Cells(vpos).Style.SelectionForeColor = Color.Black
                    Visitorteam.Rows(4).Cells(vpos).Style.ForeColor = Color.Black
                    Visitorteam.Rows(4).Cells(vpos).Style.SelectionBackColor = Color.White
                    Visitorteam.Rows(4).Cells(vpos).Style.BackColor = Color.White

                    Visitorteam.Rows(5).Cells(vpos).Style.SelectionForeColor = Color.Black
                    Visitorteam.Rows(5).Cells(vpos).Style.ForeColor = Color.Black
                    Visitorteam.Rows(5).Cells(vpos).Style.SelectionBackColor = Color.White
                    Visitorteam.Rows(5).Cells(vpos).Style.BackColor = Color.White

                    Visitorteam.Rows(6).Cells(vpos).Style.SelectionForeColor = Color.Black
                    Visitorteam.Rows(6).Cells(vpos).Style.ForeColor = Color.Black
                    Visitorteam.Rows(6).Cells(vpos).Style.SelectionBackColor = Color.White
                    Visitorteam.Rows(6).Cells(vpos).Style.BackColor = Color.White

                    Visitorteam.Rows(7).Cells(vpos).Style.SelectionForeColor = Color.Black
                    Visitorteam.Rows(7).Cells(vpos).Style.ForeColor = Color.Black
                    Visitorteam.Rows(7).Cells(vpos).Style.SelectionBackColor = Color.White
                    Visitorteam.Rows(7).Cells(vpos).Style.BackColor = Color.White

                    Visitorteam.Rows(8).Cells(vpos).Style.SelectionForeColor = Color.Black
                    Visitorteam.Rows(8).Cells(vpos).Style.ForeColor = Color.Black
                    Visitorteam.Rows(8).Cells(vpos).Style.SelectionBackColor = Color.White
                    Visitorteam.Rows(8).Cells(vpos).Style.BackColor = Color.White

                    Visitorteam.Rows(9).Cells(vpos).Style.SelectionForeColor = Color.Black
                    Visitorteam.Rows(9).Cells(vpos).Style.ForeColor = Color.Black
                    Visitorteam.Rows(9).Cells(vpos).Style.SelectionBackColor = Color.White
                    Visitorteam.Rows(9).Cells(vpos).Style.BackColor = Color.White

                    Visitorteam.Rows(10).Cells(vpos).Style.SelectionForeColor = Color.Black
                    Visitorteam.Rows(10).Cells(vpos).Style.ForeColor = Color.Black
                    Visitorteam.Rows(10).Cells(vpos).Style.SelectionBackColor = Color.White
                    Visitorteam.Rows(10).Cells(vpos).Style.BackColor = Color.White

                    Visitorteam.Rows(11).Cells(vpos).Style.SelectionForeColor = Color.Black
                    Visitorteam.Rows(11).Cells(vpos).Style.ForeColor = Color.Black
                    Visitorteam.Rows(11).Cells(vpos).Style.SelectionBackColor = Color.White
                    Visitorteam.Rows(11).Cells(vpos).Style.BackColor = Color.White

                Next

                vpos = 0
                ' Column 0 holds the player names and is recoloured for every row with the team
                ' label's colours from fields 4 to 9. This must run after the loop above, which
                ' would otherwise paint it back to black on white.
                For vpos = 0 To 11
                    Visitorteam.Rows(vpos).Cells(0).Style.SelectionForeColor = RoadBG.ForeColor
                    Visitorteam.Rows(vpos).Cells(0).Style.ForeColor = RoadBG.ForeColor
                    Visitorteam.Rows(vpos).Cells(0).Style.SelectionBackColor = RoadBG.BackColor
                    Visitorteam.Rows(vpos).Cells(0).Style.BackColor = RoadBG.BackColor
                Next

                ' Fields 154 to 158 are row numbers, 0 to 11, of the players marked PG, SG, SF, PF
                ' and C in column 2; "3" in field 156 marks row 3, the fourth player, as SF. A
                ' value outside the rows throws, and when two fields name the same row the later
                ' mark wins: 154 and 155 both "0" leave row 0 showing "SG" and no row showing
                ' "PG".
                Visitorteam.Item(2, CInt(vraw(154))).Value = "PG"
                Visitorteam.Item(2, CInt(vraw(155))).Value = "SG"
                Visitorteam.Item(2, CInt(vraw(156))).Value = "SF"
                Visitorteam.Item(2, CInt(vraw(157))).Value = "PF"
                Visitorteam.Item(2, CInt(vraw(158))).Value = "C"

                ' The name labels repeat the first field of each player block, the same value
                ' placed in grid column 0.
                player1.Text = vraw(22)
                player2.Text = vraw(33)
                player3.Text = vraw(44)
                player4.Text = vraw(55)
                player5.Text = vraw(66)
                player6.Text = vraw(77)
                player7.Text = vraw(88)
                player8.Text = vraw(99)
                player9.Text = vraw(110)
                player10.Text = vraw(121)
                player11.Text = vraw(132)
                player12.Text = vraw(143)
                ' The position boxes for players 1 to 12 take the second field of each player
                ' block (22 + 11 * (n - 1) + 1).
                P1POS.Text = vraw(23)
                P2POS.Text = vraw(34)
                P3POS.Text = vraw(45)
                P4POS.Text = vraw(56)
                P5POS.Text = vraw(67)
                P6POS.Text = vraw(78)
                P7POS.Text = vraw(89)
                P8POS.Text = vraw(100)
                P9POS.Text = vraw(111)
                P10POS.Text = vraw(122)
                P11POS.Text = vraw(133)
                P12POS.Text = vraw(144)

                ' All fourteen stat boxes of all twelve players are emptied, so a new load never
                ' shows numbers typed for the previous team.
                GP1.Text = ""
                MIN1.Text = ""
                FGM1.Text = ""
                FGA1.Text = ""
                THREEM1.Text = ""
                THREEA1.Text = ""
                FTM1.Text = ""
                FTA1.Text = ""
                REB1.Text = ""
                ASSIST1.Text = ""
                STEAL1.Text = ""
                BLOCK1.Text = ""
                FOUL1.Text = ""
                PPG1.Text = ""

                GP2.Text = ""
                MIN2.Text = ""
                FGM2.Text = ""
                FGA2.Text = ""
                THREEM2.Text = ""
                THREEA2.Text = ""
                FTM2.Text = ""
                FTA2.Text = ""
                REB2.Text = ""
                ASSIST2.Text = ""
                STEAL2.Text = ""
                BLOCK2.Text = ""
                FOUL2.Text = ""
                PPG2.Text = ""

                GP3.Text = ""
                MIN3.Text = ""
                FGM3.Text = ""
                FGA3.Text = ""
                THREEM3.Text = ""
                THREEA3.Text = ""
                FTM3.Text = ""
                FTA3.Text = ""
                REB3.Text = ""
                ASSIST3.Text = ""
                STEAL3.Text = ""
                BLOCK3.Text = ""
                FOUL3.Text = ""
                PPG3.Text = ""

                GP4.Text = ""
                MIN4.Text = ""
                FGM4.Text = ""
                FGA4.Text = ""
                THREEM4.Text = ""
                THREEA4.Text = ""
                FTM4.Text = ""
                FTA4.Text = ""
                REB4.Text = ""
                ASSIST4.Text = ""
                STEAL4.Text = ""
                BLOCK4.Text = ""
                FOUL4.Text = ""
                PPG4.Text = ""

                GP5.Text = ""
                MIN5.Text = ""
                FGM5.Text = ""
                FGA5.Text = ""
                THREEM5.Text = ""
                THREEA5.Text = ""
                FTM5.Text = ""
                FTA5.Text = ""
                REB5.Text = ""
                ASSIST5.Text = ""
                STEAL5.Text = ""
                BLOCK5.Text = ""
                FOUL5.Text = ""
                PPG5.Text = ""

                GP6.Text = ""
                MIN6.Text = ""
                FGM6.Text = ""
                FGA6.Text = ""
                THREEM6.Text = ""
                THREEA6.Text = ""
                FTM6.Text = ""
                FTA6.Text = ""
                REB6.Text = ""
                ASSIST6.Text = ""
                STEAL6.Text = ""
                BLOCK6.Text = ""
                FOUL6.Text = ""
                PPG6.Text = ""

                GP7.Text = ""
                MIN7.Text = ""
                FGM7.Text = ""
                FGA7.Text = ""
                THREEM7.Text = ""
                THREEA7.Text = ""
                FTM7.Text = ""
                FTA7.Text = ""
                REB7.Text = ""
                ASSIST7.Text = ""
                STEAL7.Text = ""
                BLOCK7.Text = ""
                FOUL7.Text = ""
                PPG7.Text = ""

                GP8.Text = ""
                MIN8.Text = ""
                FGM8.Text = ""
                FGA8.Text = ""
                THREEM8.Text = ""
                THREEA8.Text = ""
                FTM8.Text = ""
                FTA8.Text = ""
                REB8.Text = ""
                ASSIST8.Text = ""
                STEAL8.Text = ""
                BLOCK8.Text = ""
                FOUL8.Text = ""
                PPG8.Text = ""

                GP9.Text = ""
                MIN9.Text = ""
                FGM9.Text = ""
                FGA9.Text = ""
                THREEM9.Text = ""
                THREEA9.Text = ""
                FTM9.Text = ""
                FTA9.Text = ""
                REB9.Text = ""
                ASSIST9.Text = ""
                STEAL9.Text = ""
                BLOCK9.Text = ""
                FOUL9.Text = ""
                PPG9.Text = ""

                GP10.Text = ""
                MIN10.Text = ""
                FGM10.Text = ""
                FGA10.Text = ""
                THREEM10.Text = ""
                THREEA10.Text = ""
                FTM10.Text = ""
                FTA10.Text = ""
                REB10.Text = ""
                ASSIST10.Text = ""
                STEAL10.Text = ""
                BLOCK10.Text = ""
                FOUL10.Text = ""
                PPG10.Text = ""

                GP11.Text = ""
                MIN11.Text = ""
                FGM11.Text = ""
                FGA11.Text = ""
                THREEM11.Text = ""
                THREEA11.Text = ""
                FTM11.Text = ""
                FTA11.Text = ""
                REB11.Text = ""
                ASSIST11.Text = ""
                STEAL11.Text = ""
                BLOCK11.Text = ""
                FOUL11.Text = ""
                PPG11.Text = ""

                GP12.Text = ""
                MIN12.Text = ""
                FGM12.Text = ""
                FGA12.Text = ""
                THREEM12.Text = ""
                THREEA12.Text = ""
                FTM12.Text = ""
                FTA12.Text = ""
                REB12.Text = ""
                ASSIST12.Text = ""
                STEAL12.Text = ""
                BLOCK12.Text = ""
                FOUL12.Text = ""
                PPG12.Text = ""

                ' A player counts as present unless the name is empty or exactly one space; a name
                ' of two spaces counts as present. Only the position, minutes and games boxes
                ' follow this test, and the other twelve stat boxes keep whatever visibility they
                ' already had. And evaluates both comparisons, which changes nothing here since
                ' neither has side effects.
                If player1.Text <> "" And player1.Text <> " " Then
                    P1POS.Visible = True
                    MIN1.Visible = True
                    GP1.Visible = True
                Else
                    P1POS.Visible = False
                    MIN1.Visible = False
                    GP1.Visible = False
                End If

                If player2.Text <> "" And player2.Text <> " " Then
                    P2POS.Visible = True
                    MIN2.Visible = True
                    GP2.Visible = True
                Else
                    P2POS.Visible = False
                    MIN2.Visible = False
                    GP2.Visible = False
                End If

                If player3.Text <> "" And player3.Text <> " " Then
                    P3POS.Visible = True
                    MIN3.Visible = True
                    GP3.Visible = True
                Else
                    P3POS.Visible = False
                    MIN3.Visible = False
                    GP3.Visible = False
                End If

                If player4.Text <> "" And player4.Text <> " " Then
                    P4POS.Visible = True
                    MIN4.Visible = True
                    GP4.Visible = True
                Else
                    P4POS.Visible = False
                    MIN4.Visible = False
                    GP4.Visible = False
                End If

                If player5.Text <> "" And player5.Text <> " " Then
                    P5POS.Visible = True
                    MIN5.Visible = True
                    GP5.Visible = True
                Else
                    P5POS.Visible = False
                    MIN5.Visible = False
                    GP5.Visible = False
                End If

                If player6.Text <> "" And player6.Text <> " " Then
                    P6POS.Visible = True
                    MIN6.Visible = True
                    GP6.Visible = True
                Else
                    P6POS.Visible = False
                    MIN6.Visible = False
                    GP6.Visible = False
                End If

                If player7.Text <> "" And player7.Text <> " " Then
                    P7POS.Visible = True
                    MIN7.Visible = True
                    GP7.Visible = True
                Else
                    P7POS.Visible = False
                    MIN7.Visible = False
                    GP7.Visible = False
                End If

                If player8.Text <> "" And player8.Text <> " " Then
                    P8POS.Visible = True
                    MIN8.Visible = True
                    GP8.Visible = True
                Else
                    P8POS.Visible = False
                    MIN8.Visible = False
                    GP8.Visible = False
                End If
                ' Player 9's name comes from field 110 = 22 + 11 * 8, following the same block
                ' layout as the grid rows.
                If player9.Text <> "" And player9.Text <> " " Then
                    P9POS.Visible = True
                    MIN9.Visible = True
                    GP9.Visible = True
                Else
                    P9POS.Visible = False
                    MIN9.Visible = False
                    GP9.Visible = False
                End If
                If player10.Text <> "" And player10.Text <> " " Then
                    P10POS.Visible = True
                    MIN10.Visible = True
                    GP10.Visible = True
                Else
                    P10POS.Visible = False
                    MIN10.Visible = False
                    GP10.Visible = False
                End If
                If player11.Text <> "" And player11.Text <> " " Then
                    P11POS.Visible = True
                    MIN11.Visible = True
                    GP11.Visible = True
                Else
                    P11POS.Visible = False
                    MIN11.Visible = False
                    GP11.Visible = False
                End If
                ' Player 12's name is field 143, so blanking the trailing name fields, or setting
                ' them to a single space, hides those players' boxes.
                If player12.Text <> "" And player12.Text <> " " Then
                    P12POS.Visible = True
                    MIN12.Visible = True
                    GP12.Visible = True
                Else
                    P12POS.Visible = False
                    MIN12.Visible = False
                    GP12.Visible = False
                End If
                ' The panel is only revealed at the end of a load.
                Panel1.Visible = True
                RoadAccent.Visible = True

            End If
        End If


    End Sub

    ''' <summary>
    ''' Lets through only Backspace (code 8) and the digits 0 to 9 (codes 48 to 57); any other key,
    ''' such as "." (46) or "-" (45), is swallowed, so typed games played are whole and
    ''' non-negative.
    ''' </summary>
    Private Sub GP1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles GP1.KeyPress
        ' Backspace is tested first so deleting still works although it is not a digit.
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Minutes follow the same rule, so a value like 12.5 cannot be typed because the decimal point
    ''' is rejected.
    ''' </summary>
    Private Sub MIN1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MIN1.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The filter sees one key at a time and never reads other boxes, so nothing here ties made
    ''' field goals to attempts.
    ''' </summary>
    Private Sub FGM1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles FGM1.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub FGA1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles FGA1.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Three-pointers made and attempted are filtered independently in the same way, with no check
    ''' of one against the other.
    ''' </summary>
    Private Sub THREEM1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles THREEM1.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub THREEA1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles THREEA1.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub FTM1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles FTM1.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub FTA1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles FTA1.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The filter sets no upper bound on how many digits a rebound count may have.
    ''' </summary>
    Private Sub REB1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles REB1.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub ASSIST1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ASSIST1.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leading zeros such as "007" are accepted, since each key is judged alone.
    ''' </summary>
    Private Sub STEAL1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles STEAL1.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The boxes with no filter of their own (BLOCK1, FOUL1, PPG1, GP12 and rows 2 to 11) use the
    ''' same digit and Backspace rule as GP1.
    ''' </summary>
    Private Sub StatBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles BLOCK1.KeyPress, FOUL1.KeyPress, PPG1.KeyPress, _
        GP2.KeyPress, MIN2.KeyPress, FGM2.KeyPress, FGA2.KeyPress, THREEM2.KeyPress, THREEA2.KeyPress, FTM2.KeyPress, FTA2.KeyPress, REB2.KeyPress, ASSIST2.KeyPress, STEAL2.KeyPress, BLOCK2.KeyPress, FOUL2.KeyPress, PPG2.KeyPress, _
        GP3.KeyPress, MIN3.KeyPress, FGM3.KeyPress, FGA3.KeyPress, THREEM3.KeyPress, THREEA3.KeyPress, FTM3.KeyPress, FTA3.KeyPress, REB3.KeyPress, ASSIST3.KeyPress, STEAL3.KeyPress, BLOCK3.KeyPress, FOUL3.KeyPress, PPG3.KeyPress, _
        GP4.KeyPress, MIN4.KeyPress, FGM4.KeyPress, FGA4.KeyPress, THREEM4.KeyPress, THREEA4.KeyPress, FTM4.KeyPress, FTA4.KeyPress, REB4.KeyPress, ASSIST4.KeyPress, STEAL4.KeyPress, BLOCK4.KeyPress, FOUL4.KeyPress, PPG4.KeyPress, _
        GP5.KeyPress, MIN5.KeyPress, FGM5.KeyPress, FGA5.KeyPress, THREEM5.KeyPress, THREEA5.KeyPress, FTM5.KeyPress, FTA5.KeyPress, REB5.KeyPress, ASSIST5.KeyPress, STEAL5.KeyPress, BLOCK5.KeyPress, FOUL5.KeyPress, PPG5.KeyPress, _
        GP6.KeyPress, MIN6.KeyPress, FGM6.KeyPress, FGA6.KeyPress, THREEM6.KeyPress, THREEA6.KeyPress, FTM6.KeyPress, FTA6.KeyPress, REB6.KeyPress, ASSIST6.KeyPress, STEAL6.KeyPress, BLOCK6.KeyPress, FOUL6.KeyPress, PPG6.KeyPress, _
        GP7.KeyPress, MIN7.KeyPress, FGM7.KeyPress, FGA7.KeyPress, THREEM7.KeyPress, THREEA7.KeyPress, FTM7.KeyPress, FTA7.KeyPress, REB7.KeyPress, ASSIST7.KeyPress, STEAL7.KeyPress, BLOCK7.KeyPress, FOUL7.KeyPress, PPG7.KeyPress, _
        GP8.KeyPress, MIN8.KeyPress, FGM8.KeyPress, FGA8.KeyPress, THREEM8.KeyPress, THREEA8.KeyPress, FTM8.KeyPress, FTA8.KeyPress, REB8.KeyPress, ASSIST8.KeyPress, STEAL8.KeyPress, BLOCK8.KeyPress, FOUL8.KeyPress, PPG8.KeyPress, _
        GP9.KeyPress, MIN9.KeyPress, FGM9.KeyPress, FGA9.KeyPress, THREEM9.KeyPress, THREEA9.KeyPress, FTM9.KeyPress, FTA9.KeyPress, REB9.KeyPress, ASSIST9.KeyPress, STEAL9.KeyPress, BLOCK9.KeyPress, FOUL9.KeyPress, PPG9.KeyPress, _
        GP10.KeyPress, MIN10.KeyPress, FGM10.KeyPress, FGA10.KeyPress, THREEM10.KeyPress, THREEA10.KeyPress, FTM10.KeyPress, FTA10.KeyPress, REB10.KeyPress, ASSIST10.KeyPress, STEAL10.KeyPress, BLOCK10.KeyPress, FOUL10.KeyPress, PPG10.KeyPress, _
        GP11.KeyPress, MIN11.KeyPress, FGM11.KeyPress, FGA11.KeyPress, THREEM11.KeyPress, THREEA11.KeyPress, FTM11.KeyPress, FTA11.KeyPress, REB11.KeyPress, ASSIST11.KeyPress, STEAL11.KeyPress, BLOCK11.KeyPress, FOUL11.KeyPress, PPG11.KeyPress, _
        GP12.KeyPress
        ' Every box in the Handles list shares this handler; sender is not read because the rule
        ' is the same whichever box raised the event.
        If Asc(e.KeyChar) <> 8 Then
            If Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub


    End Class
