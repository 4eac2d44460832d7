Partial Public Class TeamSelect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads a visiting team file chosen by the user into the Visitorteam grid and the controls
    ''' around it. It sets the team name and colours, twelve player rows, the empty-slot flags in
    ''' v_SCRATCH, the starting position labels and isRoad3rd. Nothing is loaded when the dialog is
    ''' cancelled or the extension does not match exactly. A file with too few fields, non-numeric
    ''' colours or row numbers, or colours outside 0 to 255 is not loaded either.
    ''' </summary>
    Private Sub selectvisitorbutton_Click(sender As Object, e As EventArgs) Handles selectvisitorbutton.Click
        ' vd gathers the whole file as one string. It starts as "" so the first ReadLine is
        ' appended to an empty string. If the inner existence test fails, vd stays "" and the
        ' split handed to TeamFieldsValid holds a single empty field.
        Dim vd As String = ""
        ' OpenFileDialog1 is a member of the form. Its title, starting folder and filter are
        ' therefore written fresh on each click rather than relying on whatever an earlier use
        ' left in them.
        OpenFileDialog1.Title = "Please Select a Team"
        ' Clearing FileName before ShowDialog means a cancelled dialog leaves it "".
        ' File.Exists("") is False, so a cancel skips the whole load without any message, even
        ' though the dialog result itself is not checked.
        OpenFileDialog1.FileName = ""
        ' The dialog opens in the folder of the last file chosen, which is stored into
        ' My.Settings.InitialV below.
        OpenFileDialog1.InitialDirectory = My.Settings.InitialV
        ' The part before the bar is the description shown in the file type box, and the part
        ' after it is the pattern. The filter only limits which files are listed. A user can still
        ' type any name, which is why the extension is compared again once the dialog closes.
        OpenFileDialog1.Filter = "PELNORIX Pro Basketball Team Files (.pelnorix) | *.pelnorix"
        ' ShowDialog is modal and returns only after the dialog closes, so FileName, read in the
        ' next statement, already holds whatever the user picked.
        OpenFileDialog1.ShowDialog()
        ' The same path is read again from OpenFileDialog1.FileName for the folder below. Both
        ' reads give this string, because nothing changes the dialog in between.
        Dim filename As String = OpenFileDialog1.FileName
        ' A cancelled dialog fails this test, and so does a typed name of a file that does not
        ' exist. In either case the handler ends with no message and leaves every control as it
        ' was.
        If IO.File.Exists(filename) Then
            ' GetExtension returns the text from the last dot onward, including the dot. So
            ' "road.team.pelnorix" gives ".pelnorix", and a name with no dot gives "", which fails
            ' the comparison below.
            Dim ext As String = IO.Path.GetExtension(filename)
            ' GetDirectoryName drops the file name from the full path. A file Teams\road.pelnorix
            ' gives Teams, the folder the next visitor dialog will open in.
            Dim path As String = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
            ' The folder is remembered before the extension check, so picking a file with another
            ' extension still moves the dialog's starting folder.
            My.Settings.InitialV = path

            ' This comparison is case-sensitive. A file whose name ends in ".PELNORIX" or any
            ' other casing is skipped with no message, while the folder above is still remembered.
            If ext = ".pelnorix" Then
                ' The reader is built from the path alone, so StreamReader reads UTF-8 by default
                ' and switches only when the file starts with a byte order mark. It is created
                ' before the second existence test, so that test cannot prevent the open.
                Dim objReader As New System.IO.StreamReader(filename)
                ' The same existence test already passed before the reader was created, so in the
                ' normal case control always takes this branch and reads the file.
                If IO.File.Exists(filename) Then
                    ' Peek returns -1 at the end of the stream. An empty file therefore leaves vd
                    ' as "", and Split then yields a single field, which the check below turns away.
                    Do While objReader.Peek() <> -1
                        ' ReadLine drops the line break and nothing is added back, so each line is
                        ' joined directly onto the next. A file that breaks lines between fields
                        ' must still end or begin each line with the comma. Otherwise the last
                        ' field of one line and the first of the next merge into one, and every
                        ' later index moves.
                        vd = vd + objReader.ReadLine
                    Loop
                    ' vrawtext shows the whole file as one joined line of text, exactly as it will
                    ' be split.
                    vrawtext.Text = vd
                    ' Close releases the file handle once every line has been read, so the file is
                    ' not held open during the long grid work that follows. It runs only in this
                    ' branch, after the read loop ends.
                    objReader.Close()
                Else
                    ' After this message the handler does not stop here. It continues to the field
                    ' check with vd still "".
                    MsgBox("File Does Not Exist")
                End If


                'Begin Load Away Team
                Dim vasize As Integer


                Dim loopv As Integer = 0

                ' A short or malformed file leaves the team on screen as it is.
                If Not TeamFieldsValid(vd.Split(","c), 4) Then Exit Sub
                ' Clearing first lets the user load a different visitor file over an earlier one.
                ' Without it the twelve new rows would be appended after the old rows. The
                ' colouring and position labels use row indices 0 to 11, so they would then land
                ' on the previous team's rows.
                Visitorteam.Rows.Clear()
                ' These controls are shown before any field is parsed.
                Visitorteam.Visible = True
                ' The coach button and the home selection button appear on the first visitor load
                ' that passes the field check. Nothing in this handler hides them again, so a
                ' later file that fails the check leaves them showing.
                vcoachbutton.Visible = True
                selecthomebutton.Visible = True
                vScratch.Visible = True
                ' vsubA is set to 12 on every load, the same as the number of rows added below,
                ' and this handler does not read it again.
                vsubA = 12
                ' The text is split on every comma with no quoting. A team or player name
                ' containing a comma therefore shifts every later index by one. Field 0 is the
                ' team name; fields 4 to 6, 7 to 9 and 10 to 12 are red, green, blue triples for
                ' the name text, the name background and the accent panel. vraw is not local to
                ' this handler, so the split values remain after it returns.
                vraw = vd.Split(New Char() {","})

                loopv = 0

                ' vcount serves only as the field index in the capping loop, stepping 31, 42, 53
                ' and so on up to 152.
                Dim vcount As Integer


                ' UBound gives the highest index, one less than the number of fields. Split always
                ' returns at least one element, so vasize is never below 0.
                vasize = UBound(vraw)

                ' Although its body is empty, this loop matters: a Visual Basic For loop exits
                ' with its counter one past the upper bound. That leaves loopv at vasize + 1, the
                ' number of comma-separated fields in the file. The isRoad3rd check further down
                ' reads that count, so deleting or moving this loop leaves loopv at 0 and
                ' isRoad3rd always False.
                For loopv = 0 To vasize
                Next loopv


                'Begin Visitor Loading After Splitting Team File

                visitorname.Text = vraw(0)
                ' These strings are passed to Color.FromArgb, which takes integers, so each must
                ' be numeric text from 0 to 255. A value outside that range throws
                ' ArgumentException, and non-numeric text fails the conversion. The colours set on
                ' visitorname here become the source for every grid cell's colours further down.
                visitorname.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
                ' Fields 7 to 9 become the label's background. Later they also become the
                ' background and the selection background of every grid cell. All three at 0 give
                ' black, and 255, 255, 255 gives white. FromArgb with three values always makes a
                ' fully opaque colour with alpha 255.
                visitorname.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
                ' The accent panel follows the same 0 to 255 rule for fields 10 to 12.
                vaccent.BackColor = Color.FromArgb(vraw(10), vraw(11), vraw(12))
                ' On a reload the accent panel is already visible, so Refresh shows the new colour
                ' at once. On the first load the panel is still hidden at this point, and it
                ' appears when Visible turns True in the next statement.
                vaccent.Refresh()
                ' No statement in this handler hides vaccent, so once shown it stays visible
                ' across later loads.
                vaccent.Visible = True
                ' Refresh repaints the label at once with its new colours instead of waiting for
                ' the next paint cycle.
                visitorname.Refresh()
                ' With user resizing off, nobody can drag a row border to change the 15 pixel
                ' height set below.
                Visitorteam.AllowUserToResizeRows = False
                ' With automatic sizing off, rows do not grow to fit their content. A value taller
                ' than 15 pixels is clipped instead of making its row taller.
                Visitorteam.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
                ' The template height must be set before the Rows.Add calls below, because each
                ' added row takes its height from the template at that moment. With
                ' AutoSizeRowsMode set to None and user resizing turned off, every row stays 15
                ' pixels high.
                Visitorteam.RowTemplate.Height = 15

                ' Caps one field of every player block at 20. The steps visit 31, 42, 53 and so on
                ' up to 152: twelve indices of the form 22 + 11k + 9 for players k = 0 to 11,
                ' which is the value shown in grid column 10. The comparison converts the text to
                ' a number, so each of these fields must hold numeric text; a blank or non-numeric
                ' field throws here. Only the upper end is limited, so negative values pass
                ' through unchanged.
                For vcount = 31 To 152 Step 11
                    ' The capped value is written back into vraw as the text "20", so any later
                    ' reader of vraw sees the cap too. This loop must stay before the row arrays
                    ' are built, because those arrays take the strings out of vraw at that moment
                    ' and would keep the uncapped values.
                    If vraw(vcount) > 20 Then vraw(vcount) = 20
                Next vcount

                ' Row k (0 to 11) is built from one 11-field block and three trailing fields.
                ' Fields 22 + 11k and 23 + 11k go to columns 0 and 1, and column 2 is left "" for
                ' a position label. Fields 24 + 11k to 32 + 11k go to columns 3 to 11, and fields
                ' 160 + 3k to 162 + 3k go to columns 12 to 14. For the last player, k = 11, that
                ' means fields 143 to 153 and 193 to 195. The file must therefore split into at
                ' least 196 fields, or one of these lines throws IndexOutOfRangeException. The
                ' colouring below addresses columns 0 to 14, so the grid needs at least 15
                ' columns.
                Dim row = New String() {vraw(22), vraw(23), "", vraw(24), vraw(25), vraw(26), vraw(27), vraw(28), vraw(29), vraw(30), vraw(31), vraw(32), vraw(160), vraw(161), vraw(162)}
                ' Row index 1 (k = 1) takes fields 33 and 34, the blank label slot, fields 35 to
                ' 43, then 163 to 165. Field 42, shown in column 10, already went through the cap
                ' at 20.
                Dim row2 = New String() {vraw(33), vraw(34), "", vraw(35), vraw(36), vraw(37), vraw(38), vraw(39), vraw(40), vraw(41), vraw(42), vraw(43), vraw(163), vraw(164), vraw(165)}
                ' Row index 2 (k = 2) takes fields 44 and 45, the blank label slot, fields 46 to
                ' 54, then 166 to 168. The capped field here is 53.
                Dim row3 = New String() {vraw(44), vraw(45), "", vraw(46), vraw(47), vraw(48), vraw(49), vraw(50), vraw(51), vraw(52), vraw(53), vraw(54), vraw(166), vraw(167), vraw(168)}
                ' Row index 3 (k = 3) takes fields 55 and 56, the blank label slot, fields 57 to
                ' 65, then 169 to 171. The capped field here is 64.
                Dim row4 = New String() {vraw(55), vraw(56), "", vraw(57), vraw(58), vraw(59), vraw(60), vraw(61), vraw(62), vraw(63), vraw(64), vraw(65), vraw(169), vraw(170), vraw(171)}
                ' Row index 4 (k = 4) takes fields 66 and 67, the blank label slot, fields 68 to
                ' 76, then 172 to 174. The capped field here is 75.
                Dim row5 = New String() {vraw(66), vraw(67), "", vraw(68), vraw(69), vraw(70), vraw(71), vraw(72), vraw(73), vraw(74), vraw(75), vraw(76), vraw(172), vraw(173), vraw(174)}
                ' Row index 5 (k = 5) takes fields 77 and 78, the blank label slot, fields 79 to
                ' 87, then 175 to 177. The capped field here is 86.
                Dim row6 = New String() {vraw(77), vraw(78), "", vraw(79), vraw(80), vraw(81), vraw(82), vraw(83), vraw(84), vraw(85), vraw(86), vraw(87), vraw(175), vraw(176), vraw(177)}
                ' Row index 6 (k = 6) takes fields 88 and 89, the blank label slot, fields 90 to
                ' 98, then 178 to 180. The capped field here is 97.
                Dim row7 = New String() {vraw(88), vraw(89), "", vraw(90), vraw(91), vraw(92), vraw(93), vraw(94), vraw(95), vraw(96), vraw(97), vraw(98), vraw(178), vraw(179), vraw(180)}
                ' Row index 7 (k = 7) takes fields 99 and 100, the blank label slot, fields 101 to
                ' 109, then 181 to 183. The capped field here is 108.
                Dim row8 = New String() {vraw(99), vraw(100), "", vraw(101), vraw(102), vraw(103), vraw(104), vraw(105), vraw(106), vraw(107), vraw(108), vraw(109), vraw(181), vraw(182), vraw(183)}
                ' Row index 8 (k = 8) takes fields 110 and 111, the blank label slot, fields 112
                ' to 120, then 184 to 186. The capped field here is 119.
                Dim row9 = New String() {vraw(110), vraw(111), "", vraw(112), vraw(113), vraw(114), vraw(115), vraw(116), vraw(117), vraw(118), vraw(119), vraw(120), vraw(184), vraw(185), vraw(186)}
                ' Row index 9 (k = 9) takes fields 121 and 122, the blank label slot, fields 123
                ' to 131, then 187 to 189. The capped field here is 130.
                Dim row10 = New String() {vraw(121), vraw(122), "", vraw(123), vraw(124), vraw(125), vraw(126), vraw(127), vraw(128), vraw(129), vraw(130), vraw(131), vraw(187), vraw(188), vraw(189)}
                ' Row index 10 (k = 10) takes fields 132 and 133, the blank label slot, fields 134
                ' to 142, then 190 to 192. The capped field here is 141.
                Dim row11 = New String() {vraw(132), vraw(133), "", vraw(134), vraw(135), vraw(136), vraw(137), vraw(138), vraw(139), vraw(140), vraw(141), vraw(142), vraw(190), vraw(191), vraw(192)}
                ' The last block ends at field 153. Fields 154 to 158 between the blocks and the
                ' trailing triples hold the position numbers read near the end. Field 159 is not
                ' read by this handler, nor are fields 1 to 3 and 13 to 21.
                Dim row12 = New String() {vraw(143), vraw(144), "", vraw(145), vraw(146), vraw(147), vraw(148), vraw(149), vraw(150), vraw(151), vraw(152), vraw(153), vraw(193), vraw(194), vraw(195)}

                ' Rows are added in roster order, so grid row k is player block k. The scratch
                ' flags, the colouring and the position numbers in fields 154 to 158 all rely on
                ' that mapping.
                Visitorteam.Rows.Add(row)
                ' Clear emptied the grid, so each Add returns the next index in turn. The first
                ' array landed at index 0, and this one, row2, lands at index 1. Adding the arrays
                ' in any other order would break the match between grid row and roster block.
                Visitorteam.Rows.Add(row2)
                ' row3 becomes grid index 2, the row that v_SCRATCH(2) and a position number of 2
                ' refer to.
                Visitorteam.Rows.Add(row3)
                ' row4 becomes grid index 3. Each array has exactly 15 strings, which fill columns
                ' 0 to 14 left to right.
                Visitorteam.Rows.Add(row4)
                ' row5 becomes grid index 4, so a position field holding "4" puts its label into
                ' this row.
                Visitorteam.Rows.Add(row5)
                ' row6 becomes grid index 5, the row whose empty flag comes from field 77.
                Visitorteam.Rows.Add(row6)
                ' row7 becomes grid index 6, the row whose empty flag comes from field 88.
                Visitorteam.Rows.Add(row7)
                ' row8 becomes grid index 7, the row whose empty flag comes from field 99.
                Visitorteam.Rows.Add(row8)
                ' row9 becomes grid index 8, the row whose empty flag comes from field 110.
                Visitorteam.Rows.Add(row9)
                ' row10 becomes grid index 9, the row whose empty flag comes from field 121.
                Visitorteam.Rows.Add(row10)
                ' row11 becomes grid index 10, the row whose empty flag comes from field 132.
                Visitorteam.Rows.Add(row11)
                ' row12 becomes grid index 11, the highest row index any position number may name.
                ' After this Add the grid holds exactly twelve data rows, which the colouring
                ' below needs.
                Visitorteam.Rows.Add(row12)

                ' A roster slot counts as empty only when the first field of its block (22 + 11k)
                ' is "" or a single space. Two spaces, or any other text, count as a filled slot.
                ' v_SCRATCH(k) = 1 marks slot k empty and 0 marks it filled. Both branches always
                ' write, so a flag left over from a previously loaded team is replaced. v_SCRATCH
                ' must have at least 12 elements.
                If vraw(22) = "" Or vraw(22) = " " Then
                    ' The same value sits in grid row 0, column 0. VB's Or evaluates both
                    ' comparisons every time, which does no harm here since both are plain string
                    ' tests. For example, field 22 = "" gives 1, and field 22 = "Smith" gives 0.
                    v_SCRATCH(0) = 1
                Else
                    ' Any text other than "" or a single space, even "0", counts as a filled slot
                    ' and gives 0.
                    v_SCRATCH(0) = 0
                End If
                ' Slot 1 is judged by field 33, the column 0 value of grid row 1.
                If vraw(33) = "" Or vraw(33) = " " Then
                    v_SCRATCH(1) = 1
                Else
                    v_SCRATCH(1) = 0
                End If
                ' Slot 2 is judged by field 44, the column 0 value of grid row 2.
                If vraw(44) = "" Or vraw(44) = " " Then
                    v_SCRATCH(2) = 1
                Else
                    v_SCRATCH(2) = 0
                End If
                ' Slot 3 is judged by field 55, the column 0 value of grid row 3.
                If vraw(55) = "" Or vraw(55) = " " Then
                    v_SCRATCH(3) = 1
                Else
                    v_SCRATCH(3) = 0
                End If
                ' Slot 4 is judged by field 66, the column 0 value of grid row 4.
                If vraw(66) = "" Or vraw(66) = " " Then
                    v_SCRATCH(4) = 1
                Else
                    v_SCRATCH(4) = 0
                End If
                ' Slot 5 is judged by field 77, the column 0 value of grid row 5.
                If vraw(77) = "" Or vraw(77) = " " Then
                    v_SCRATCH(5) = 1
                Else
                    v_SCRATCH(5) = 0
                End If
                ' Slot 6 is judged by field 88, the column 0 value of grid row 6.
                If vraw(88) = "" Or vraw(88) = " " Then
                    v_SCRATCH(6) = 1
                Else
                    v_SCRATCH(6) = 0
                End If
                ' Slot 7 is judged by field 99, the column 0 value of grid row 7.
                If vraw(99) = "" Or vraw(99) = " " Then
                    v_SCRATCH(7) = 1
                Else
                    v_SCRATCH(7) = 0
                End If
                ' Slot 8 is judged by field 110, the column 0 value of grid row 8.
                If vraw(110) = "" Or vraw(110) = " " Then
                    v_SCRATCH(8) = 1
                Else
                    v_SCRATCH(8) = 0
                End If
                ' Slot 9 is judged by field 121, the column 0 value of grid row 9.
                If vraw(121) = "" Or vraw(121) = " " Then
                    v_SCRATCH(9) = 1
                Else
                    v_SCRATCH(9) = 0
                End If
                ' Slot 10 is judged by field 132, the column 0 value of grid row 10.
                If vraw(132) = "" Or vraw(132) = " " Then
                    v_SCRATCH(10) = 1
                Else
                    v_SCRATCH(10) = 0
                End If
                ' Slot 11 is judged by field 143, the column 0 value of the last grid row. Index
                ' 11 is the highest that v_SCRATCH is written at.
                If vraw(143) = "" Or vraw(143) = " " Then
                    v_SCRATCH(11) = 1
                Else
                    v_SCRATCH(11) = 0
                End If

                ' The blocks from here on set four style colours on all 180 cells, columns 0 to 14
                ' by rows 0 to 11. Item takes the column index first and the row index second.
                ' Each block must run after the Rows.Add calls, since Item throws for a row that
                ' does not exist yet. Background and text colours come from visitorname, so they
                ' match the team name label set above.
                Visitorteam.Item(0, 0).Style.BackColor = visitorname.BackColor
                ' Reading a cell's Style gives that cell its own style object. Each colour set
                ' here therefore applies to this cell alone and overrides the grid's default cell
                ' style. Rows.Clear at the next load removes these cells together with their
                ' styles.
                Visitorteam.Item(1, 0).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(2, 0).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(3, 0).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(4, 0).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(5, 0).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(6, 0).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(7, 0).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(8, 0).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(9, 0).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(10, 0).Style.BackColor = visitorname.BackColor
                ' Row 1, columns 0 to 10, holds fields 33 and 34, the label slot, and fields 35 to
                ' 42.
                Visitorteam.Item(0, 1).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(1, 1).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(2, 1).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(3, 1).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(4, 1).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(5, 1).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(6, 1).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(7, 1).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(8, 1).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(9, 1).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(10, 1).Style.BackColor = visitorname.BackColor
                ' Row 2, columns 0 to 10, holds fields 44 and 45, the label slot, and fields 46 to
                ' 53.
                Visitorteam.Item(0, 2).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(1, 2).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(2, 2).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(3, 2).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(4, 2).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(5, 2).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(6, 2).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(7, 2).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(8, 2).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(9, 2).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(10, 2).Style.BackColor = visitorname.BackColor
                ' Row 3, columns 0 to 10, holds fields 55 and 56, the label slot, and fields 57 to
                ' 64.
                Visitorteam.Item(0, 3).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(1, 3).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(2, 3).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(3, 3).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(4, 3).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(5, 3).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(6, 3).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(7, 3).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(8, 3).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(9, 3).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(10, 3).Style.BackColor = visitorname.BackColor
                ' Row 4, columns 0 to 10, holds fields 66 and 67, the label slot, and fields 68 to
                ' 75.
                Visitorteam.Item(0, 4).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(1, 4).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(2, 4).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(3, 4).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(4, 4).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(5, 4).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(6, 4).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(7, 4).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(8, 4).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(9, 4).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(10, 4).Style.BackColor = visitorname.BackColor
                ' Row 5, columns 0 to 10, holds fields 77 and 78, the label slot, and fields 79 to
                ' 86.
                Visitorteam.Item(0, 5).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(1, 5).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(2, 5).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(3, 5).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(4, 5).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(5, 5).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(6, 5).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(7, 5).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(8, 5).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(9, 5).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(10, 5).Style.BackColor = visitorname.BackColor
                ' Row 6, columns 0 to 10, holds fields 88 and 89, the label slot, and fields 90 to
                ' 97.
                Visitorteam.Item(0, 6).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(1, 6).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(2, 6).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(3, 6).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(4, 6).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(5, 6).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(6, 6).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(7, 6).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(8, 6).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(9, 6).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(10, 6).Style.BackColor = visitorname.BackColor
                ' Row 7, columns 0 to 10, holds fields 99 and 100, the label slot, and fields 101
                ' to 108.
                Visitorteam.Item(0, 7).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(1, 7).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(2, 7).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(3, 7).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(4, 7).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(5, 7).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(6, 7).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(7, 7).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(8, 7).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(9, 7).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(10, 7).Style.BackColor = visitorname.BackColor
                ' Row 8, columns 0 to 10, holds fields 110 and 111, the label slot, and fields 112
                ' to 119.
                Visitorteam.Item(0, 8).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(1, 8).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(2, 8).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(3, 8).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(4, 8).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(5, 8).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(6, 8).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(7, 8).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(8, 8).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(9, 8).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(10, 8).Style.BackColor = visitorname.BackColor
                ' Row 9, columns 0 to 10, holds fields 121 and 122, the label slot, and fields 123
                ' to 130.
                Visitorteam.Item(0, 9).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(1, 9).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(2, 9).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(3, 9).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(4, 9).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(5, 9).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(6, 9).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(7, 9).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(8, 9).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(9, 9).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(10, 9).Style.BackColor = visitorname.BackColor
                ' Row 10, columns 0 to 10, holds fields 132 and 133, the label slot, and fields
                ' 134 to 141.
                Visitorteam.Item(0, 10).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(1, 10).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(2, 10).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(3, 10).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(4, 10).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(5, 10).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(6, 10).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(7, 10).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(8, 10).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(9, 10).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(10, 10).Style.BackColor = visitorname.BackColor
                ' Row 11, columns 0 to 10, holds fields 143 and 144, the label slot, and fields
                ' 145 to 152. This is the last row the column-major part of the block reaches
                ' before columns 11 to 14 are done column by column.
                Visitorteam.Item(0, 11).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(1, 11).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(2, 11).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(3, 11).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(4, 11).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(5, 11).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(6, 11).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(7, 11).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(8, 11).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(9, 11).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(10, 11).Style.BackColor = visitorname.BackColor
                ' Columns 11 to 14 complete the background for the last block field and the three
                ' trailing fields of every row.
                Visitorteam.Item(11, 0).Style.BackColor = visitorname.BackColor
                ' Column 11 holds field 32 + 11k, which runs from 32 in row 0 through 43 here in
                ' row 1 up to 153 in row 11.
                Visitorteam.Item(11, 1).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(11, 2).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(11, 3).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(11, 4).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(11, 5).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(11, 6).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(11, 7).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(11, 8).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(11, 9).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(11, 10).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(11, 11).Style.BackColor = visitorname.BackColor
                ' Column 12 holds field 160 + 3k, so row 0 shows field 160 and row 11 shows field
                ' 193.
                Visitorteam.Item(12, 0).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(12, 1).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(12, 2).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(12, 3).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(12, 4).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(12, 5).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(12, 6).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(12, 7).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(12, 8).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(12, 9).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(12, 10).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(12, 11).Style.BackColor = visitorname.BackColor
                ' Column 13 holds field 161 + 3k, from field 161 in row 0 to field 194 in row 11.
                Visitorteam.Item(13, 0).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(13, 1).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(13, 2).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(13, 3).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(13, 4).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(13, 5).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(13, 6).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(13, 7).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(13, 8).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(13, 9).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(13, 10).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(13, 11).Style.BackColor = visitorname.BackColor
                ' Column 14 holds field 162 + 3k, from field 162 in row 0 to field 195 in row 11,
                ' the highest index this handler reads.
                Visitorteam.Item(14, 0).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(14, 1).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(14, 2).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(14, 3).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(14, 4).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(14, 5).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(14, 6).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(14, 7).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(14, 8).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(14, 9).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(14, 10).Style.BackColor = visitorname.BackColor
                Visitorteam.Item(14, 11).Style.BackColor = visitorname.BackColor
                ' The same 180 cells take the team's text colour, so every cell, including the
                ' position labels written later into column 2, draws in the name label's fore
                ' colour.
                Visitorteam.Item(0, 0).Style.ForeColor = visitorname.ForeColor
                ' The text colour comes from fields 4 to 6 through visitorname.ForeColor. A file
                ' whose text and background triples are equal, for example both 0, 0, 0, makes
                ' every cell's text invisible against its background.
                Visitorteam.Item(1, 0).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 0).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 0).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 0).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 0).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 0).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 0).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 0).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 0).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 0).Style.ForeColor = visitorname.ForeColor
                ' Row 1 is roster slot 1. Colouring ignores the v_SCRATCH flags, so a row marked
                ' empty still gets the full team colours.
                Visitorteam.Item(0, 1).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 1).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 1).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 1).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 1).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 1).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 1).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 1).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 1).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 1).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 1).Style.ForeColor = visitorname.ForeColor
                ' Row 2 is roster slot 2. Its column 2 cell gets a label only if one of fields 154
                ' to 158 holds the number 2.
                Visitorteam.Item(0, 2).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 2).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 2).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 2).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 2).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 2).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 2).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 2).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 2).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 2).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 2).Style.ForeColor = visitorname.ForeColor
                ' Row 3 is roster slot 3. Its column 10 text is the capped field 64.
                Visitorteam.Item(0, 3).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 3).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 3).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 3).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 3).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 3).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 3).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 3).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 3).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 3).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 3).Style.ForeColor = visitorname.ForeColor
                ' Row 4 is roster slot 4. Its column 10 text is the capped field 75.
                Visitorteam.Item(0, 4).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 4).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 4).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 4).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 4).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 4).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 4).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 4).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 4).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 4).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 4).Style.ForeColor = visitorname.ForeColor
                ' Row 5 is roster slot 5. Its column 10 text is the capped field 86.
                Visitorteam.Item(0, 5).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 5).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 5).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 5).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 5).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 5).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 5).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 5).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 5).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 5).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 5).Style.ForeColor = visitorname.ForeColor
                ' Row 6 is roster slot 6. Its column 10 text is the capped field 97.
                Visitorteam.Item(0, 6).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 6).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 6).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 6).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 6).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 6).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 6).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 6).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 6).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 6).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 6).Style.ForeColor = visitorname.ForeColor
                ' Row 7 is roster slot 7. Its column 10 text is the capped field 108.
                Visitorteam.Item(0, 7).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 7).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 7).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 7).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 7).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 7).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 7).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 7).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 7).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 7).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 7).Style.ForeColor = visitorname.ForeColor
                ' Row 8 is roster slot 8. Its column 10 text is the capped field 119.
                Visitorteam.Item(0, 8).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 8).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 8).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 8).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 8).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 8).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 8).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 8).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 8).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 8).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 8).Style.ForeColor = visitorname.ForeColor
                ' Row 9 is roster slot 9. Its column 10 text is the capped field 130.
                Visitorteam.Item(0, 9).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 9).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 9).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 9).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 9).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 9).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 9).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 9).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 9).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 9).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 9).Style.ForeColor = visitorname.ForeColor
                ' Row 10 is roster slot 10. Its column 10 text is the capped field 141.
                Visitorteam.Item(0, 10).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 10).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 10).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 10).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 10).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 10).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 10).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 10).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 10).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 10).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 10).Style.ForeColor = visitorname.ForeColor
                ' Row 11 is roster slot 11. Its column 10 text is the capped field 152, the last
                ' index the capping loop visits.
                Visitorteam.Item(0, 11).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 11).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 11).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 11).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 11).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 11).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 11).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 11).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 11).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 11).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 11).Style.ForeColor = visitorname.ForeColor
                ' Column 11, fields 32 + 11k, takes the same text colour in all twelve rows.
                Visitorteam.Item(11, 0).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 1).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 2).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 3).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 4).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 5).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 6).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 7).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 8).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 9).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 10).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 11).Style.ForeColor = visitorname.ForeColor
                ' Column 12, fields 160 + 3k, takes the same text colour in all twelve rows.
                Visitorteam.Item(12, 0).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 1).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 2).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 3).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 4).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 5).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 6).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 7).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 8).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 9).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 10).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 11).Style.ForeColor = visitorname.ForeColor
                ' Column 13, fields 161 + 3k, takes the same text colour in all twelve rows.
                Visitorteam.Item(13, 0).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 1).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 2).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 3).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 4).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 5).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 6).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 7).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 8).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 9).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 10).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 11).Style.ForeColor = visitorname.ForeColor
                ' Column 14, fields 162 + 3k, is the last column given a text colour. A grid with
                ' more than 15 columns would leave any further column in the default style.
                Visitorteam.Item(14, 0).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 1).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 2).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 3).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 4).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 5).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 6).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 7).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 8).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 9).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 10).Style.ForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 11).Style.ForeColor = visitorname.ForeColor
                ' Selected cells get the same background as unselected ones, so clicking a cell
                ' does not change its background.
                Visitorteam.Item(0, 0).Style.SelectionBackColor = visitorname.BackColor
                ' Each cell's selection background is written separately from its normal
                ' background. Changing only one of the two blocks would make selected cells stand
                ' out again.
                Visitorteam.Item(1, 0).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(2, 0).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(3, 0).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(4, 0).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(5, 0).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(6, 0).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(7, 0).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(8, 0).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(9, 0).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(10, 0).Style.SelectionBackColor = visitorname.BackColor
                ' Row 1 selection background. Like every row here, it uses fields 7 to 9 through
                ' visitorname.BackColor.
                Visitorteam.Item(0, 1).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(1, 1).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(2, 1).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(3, 1).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(4, 1).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(5, 1).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(6, 1).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(7, 1).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(8, 1).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(9, 1).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(10, 1).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(0, 2).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(1, 2).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(2, 2).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(3, 2).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(4, 2).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(5, 2).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(6, 2).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(7, 2).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(8, 2).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(9, 2).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(10, 2).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(0, 3).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(1, 3).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(2, 3).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(3, 3).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(4, 3).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(5, 3).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(6, 3).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(7, 3).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(8, 3).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(9, 3).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(10, 3).Style.SelectionBackColor = visitorname.BackColor
                ' Row 4 selection background. Since the label in column 2 shares the cell style, a
                ' selected "PG" or "C" cell looks the same as an unselected one.
                Visitorteam.Item(0, 4).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(1, 4).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(2, 4).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(3, 4).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(4, 4).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(5, 4).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(6, 4).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(7, 4).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(8, 4).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(9, 4).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(10, 4).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(0, 5).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(1, 5).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(2, 5).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(3, 5).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(4, 5).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(5, 5).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(6, 5).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(7, 5).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(8, 5).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(9, 5).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(10, 5).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(0, 6).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(1, 6).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(2, 6).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(3, 6).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(4, 6).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(5, 6).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(6, 6).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(7, 6).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(8, 6).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(9, 6).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(10, 6).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(0, 7).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(1, 7).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(2, 7).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(3, 7).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(4, 7).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(5, 7).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(6, 7).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(7, 7).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(8, 7).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(9, 7).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(10, 7).Style.SelectionBackColor = visitorname.BackColor
                ' Row 8 selection background. It is set even when v_SCRATCH(8) marks the slot
                ' empty.
                Visitorteam.Item(0, 8).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(1, 8).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(2, 8).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(3, 8).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(4, 8).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(5, 8).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(6, 8).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(7, 8).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(8, 8).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(9, 8).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(10, 8).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(0, 9).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(1, 9).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(2, 9).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(3, 9).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(4, 9).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(5, 9).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(6, 9).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(7, 9).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(8, 9).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(9, 9).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(10, 9).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(0, 10).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(1, 10).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(2, 10).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(3, 10).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(4, 10).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(5, 10).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(6, 10).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(7, 10).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(8, 10).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(9, 10).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(10, 10).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(0, 11).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(1, 11).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(2, 11).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(3, 11).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(4, 11).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(5, 11).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(6, 11).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(7, 11).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(8, 11).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(9, 11).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(10, 11).Style.SelectionBackColor = visitorname.BackColor
                ' Column 11 selection background, covering fields 32 + 11k in rows 0 to 11.
                Visitorteam.Item(11, 0).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(11, 1).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(11, 2).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(11, 3).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(11, 4).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(11, 5).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(11, 6).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(11, 7).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(11, 8).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(11, 9).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(11, 10).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(11, 11).Style.SelectionBackColor = visitorname.BackColor
                ' Column 12 selection background, covering fields 160 + 3k in rows 0 to 11.
                Visitorteam.Item(12, 0).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(12, 1).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(12, 2).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(12, 3).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(12, 4).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(12, 5).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(12, 6).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(12, 7).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(12, 8).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(12, 9).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(12, 10).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(12, 11).Style.SelectionBackColor = visitorname.BackColor
                ' Column 13 selection background, covering fields 161 + 3k in rows 0 to 11.
                Visitorteam.Item(13, 0).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(13, 1).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(13, 2).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(13, 3).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(13, 4).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(13, 5).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(13, 6).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(13, 7).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(13, 8).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(13, 9).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(13, 10).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(13, 11).Style.SelectionBackColor = visitorname.BackColor
                ' Column 14 selection background, covering fields 162 + 3k in rows 0 to 11.
                Visitorteam.Item(14, 0).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(14, 1).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(14, 2).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(14, 3).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(14, 4).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(14, 5).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(14, 6).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(14, 7).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(14, 8).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(14, 9).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(14, 10).Style.SelectionBackColor = visitorname.BackColor
                Visitorteam.Item(14, 11).Style.SelectionBackColor = visitorname.BackColor
                ' The selected text colour also equals the normal text colour. Together with the
                ' block above, the grid shows no visible selection highlight at all.
                Visitorteam.Item(0, 0).Style.SelectionForeColor = visitorname.ForeColor
                ' Selected text uses fields 4 to 6 through visitorname.ForeColor, exactly as the
                ' normal text colour block does.
                Visitorteam.Item(1, 0).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 0).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 0).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 0).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 0).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 0).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 0).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 0).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 0).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 0).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(0, 1).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 1).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 1).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 1).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 1).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 1).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 1).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 1).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 1).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 1).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 1).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(0, 2).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 2).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 2).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 2).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 2).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 2).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 2).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 2).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 2).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 2).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 2).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(0, 3).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 3).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 3).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 3).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 3).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 3).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 3).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 3).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 3).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 3).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 3).Style.SelectionForeColor = visitorname.ForeColor
                ' Row 4 selected text colour. Like every row in this block, it is set after the
                ' row's normal text colour.
                Visitorteam.Item(0, 4).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 4).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 4).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 4).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 4).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 4).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 4).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 4).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 4).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 4).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 4).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(0, 5).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 5).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 5).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 5).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 5).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 5).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 5).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 5).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 5).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 5).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 5).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(0, 6).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 6).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 6).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 6).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 6).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 6).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 6).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 6).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 6).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 6).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 6).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(0, 7).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 7).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 7).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 7).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 7).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 7).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 7).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 7).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 7).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 7).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 7).Style.SelectionForeColor = visitorname.ForeColor
                ' Row 8 selected text colour.
                Visitorteam.Item(0, 8).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 8).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 8).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 8).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 8).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 8).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 8).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 8).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 8).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 8).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 8).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(0, 9).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 9).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 9).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 9).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 9).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 9).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 9).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 9).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 9).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 9).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 9).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(0, 10).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 10).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 10).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 10).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 10).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 10).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 10).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 10).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 10).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 10).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 10).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(0, 11).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(1, 11).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(2, 11).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(3, 11).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(4, 11).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(5, 11).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(6, 11).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(7, 11).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(8, 11).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(9, 11).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(10, 11).Style.SelectionForeColor = visitorname.ForeColor
                ' Column 11 selected text colour for rows 0 to 11.
                Visitorteam.Item(11, 0).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 1).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 2).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 3).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 4).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 5).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 6).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 7).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 8).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 9).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 10).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(11, 11).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 0).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 1).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 2).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 3).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 4).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 5).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 6).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 7).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 8).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 9).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 10).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(12, 11).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 0).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 1).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 2).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 3).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 4).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 5).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 6).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 7).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 8).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 9).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 10).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(13, 11).Style.SelectionForeColor = visitorname.ForeColor
                ' Column 14 selected text colour for rows 0 to 11. This is the last of the 720
                ' style assignments, four per cell over 180 cells.
                Visitorteam.Item(14, 0).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 1).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 2).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 3).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 4).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 5).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 6).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 7).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 8).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 9).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 10).Style.SelectionForeColor = visitorname.ForeColor
                Visitorteam.Item(14, 11).Style.SelectionForeColor = visitorname.ForeColor

                ' Fields 154 to 158 are grid row numbers (0 to 11) of the starting PG, SG, SF, PF
                ' and C, and the labels go into column 2, which every row left blank. A number
                ' outside 0 to 11 throws ArgumentOutOfRangeException, and text that CInt cannot
                ' convert throws as well. If two positions name the same row, the later line wins.
                ' For example, vraw(157) = vraw(158) = "4" leaves only "C" in row 4, and no row
                ' shows "PF". Rows not named here keep column 2 empty.
                Visitorteam.Item(2, CInt(vraw(154))).Value = "PG"
                ' SG comes from field 155. CInt rounds a fractional value to the nearest whole
                ' number, with halves going to the even one. So "2.5" puts SG in row 2 and "3.5"
                ' puts it in row 4.
                Visitorteam.Item(2, CInt(vraw(155))).Value = "SG"
                ' SF comes from field 156. A value of "11" places it in the last row, the block
                ' that starts at field 143.
                Visitorteam.Item(2, CInt(vraw(156))).Value = "SF"
                ' PF comes from field 157. "-1" or "12" is outside the rows 0 to 11 and throws
                ' before C is written.
                Visitorteam.Item(2, CInt(vraw(157))).Value = "PF"
                ' C comes from field 158. It is written last, so it overwrites any earlier label
                ' that named the same row.
                Visitorteam.Item(2, CInt(vraw(158))).Value = "C"

                'End of Visitor Load

                visitorname.Visible = True

                ' Advance appears only once both the visitor and the home name are shown, and
                ' homename is made visible outside this handler. Loading the visitor first leaves
                ' Advance hidden until the home team follows. This line only ever sets Visible to
                ' True, so loading another visitor never hides Advance again.
                If visitorname.Visible = True And homename.Visible = True Then Advance.Visible = True

                ' loopv holds the field count left by the empty loop above, so this is True only
                ' when the file splits into 207 or more fields, as the third jersey reads up to
                ' vraw(206). For example, a file of 196 fields (indices 0 to 195, the fewest this
                ' handler reads) gives loopv = 196 and False. A file of 207 fields gives loopv =
                ' 207 and True. A trailing comma adds one empty field and counts toward the total.
                If loopv > 206 Then
                    ' isRoad3rd is not declared in this handler, so the value set here outlasts
                    ' the click. With 206 fields, indices 0 to 205, loopv is 206 and this branch
                    ' is not taken.
                    isRoad3rd = True
                Else
                    ' Every load that gets this far writes isRoad3rd. A shorter file loaded after
                    ' a longer one therefore clears a True left by the earlier load.
                    isRoad3rd = False
                End If
                'End of Away Load

                vjerseysel.Text = "ROAD JERSEY"
                ' The jersey selector is shown only after a load that got this far without
                ' throwing. Its text is set to "ROAD JERSEY" on every load, whatever value
                ' isRoad3rd received above.
                vjerseysel.Visible = True
            End If
        End If


    End Sub
End Class
