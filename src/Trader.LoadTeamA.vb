Imports System.IO
Partial Public Class Trader
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads one team file into the visitor grid. Cancelling the dialog, picking a missing file, or
    ''' picking a file whose extension is not exactly ".pelnorix" ends the method with the screen
    ''' unchanged, including any team already shown. A_SAVE is enabled only when every step below
    ''' completes without an exception.
    ''' </summary>
    Private Sub A_SELECT_Click(sender As Object, e As EventArgs) Handles A_SELECT.Click
        ' oread holds the whole file joined into one string. Both the raw text box and the split
        ' into fields are taken from it, so every field index used later depends on how the lines
        ' were joined here.
        Dim oread As String
        ' Starts empty because each line read from the file is appended to it.
        oread = ""

        ' The dialog object keeps its properties between ShowDialog calls. For that reason the
        ' title, file name, folder and filter are all set again before each showing, not only the
        ' first time.
        OpenFileDialog1.Title = "Please Select a Team"

        ' Cleared before the dialog opens because the result of ShowDialog is not checked. After
        ' Cancel the name stays empty, File.Exists("") returns False and the method ends, instead
        ' of reloading the previous pick.
        OpenFileDialog1.FileName = ""
        ' Opens in the folder of the last file that passed the existence test; that folder is
        ' written back further down.
        OpenFileDialog1.InitialDirectory = My.Settings.TraderAInitialLoad
        ' A filter is a description, a pipe, then a pattern. With a single pair the file type list
        ' has one entry, and files with other extensions are not listed while browsing.
        OpenFileDialog1.Filter = "PELNORIX Pro Basketball Team Files (.pelnorix) | *.pelnorix"
        ' ShowDialog is modal, so the handler waits here until the dialog closes. After OK,
        ' FileName holds the full path of the chosen file, for example "D:\Teams\Team1.pelnorix",
        ' and after Cancel it keeps the empty string set above.
        OpenFileDialog1.ShowDialog()

        ' strFileName is the path that the existence test, the extension test and the reader all
        ' use. It is either "" after Cancel or a full path after OK.
        Dim strFileName As String
        strFileName = OpenFileDialog1.FileName

        'Check For Existence of File
        If File.Exists(strFileName) = False Then
            ' Nothing on screen has been touched yet, so jumping to the end leaves the current
            ' team in place.
            GoTo elsefalsebranch
        End If

        ' Path.GetExtension returns the text from the last dot of the file name, dot included.
        ' "D:\Teams\Team1.pelnorix" gives ".pelnorix", "Team1.pelnorix.bak" gives ".bak", and a
        ' name with no dot gives "", which fails the test below.
        Dim strExtension As String
        strExtension = Path.GetExtension(strFileName)

        ' The folder is remembered before the extension test. A file that exists but is then
        ' rejected still becomes the starting folder next time.
        Dim playerFolderPath As String = Path.GetDirectoryName(OpenFileDialog1.FileName)
        ' This is the same setting that is read above as InitialDirectory. The next A_SELECT_Click
        ' therefore opens in this folder, whether this load succeeds or is rejected later.
        My.Settings.TraderAInitialLoad = playerFolderPath

        ' The comparison is case-sensitive. "Team.PELNORIX" yields ".PELNORIX" and goes to the end
        ' like any other extension. The dialog filter only limits what is listed, and a name typed
        ' into the dialog can carry any extension, so this test is what enforces it.
        If strExtension = ".pelnorix" Then
            ' Only the exact extension ".pelnorix" reaches the reading code. The label it jumps to
            ' comes straight after this If block, so the jump only skips the Else.
            GoTo elsetruebranch
        Else
            ' Any other extension, including none, skips reading altogether. At this point the
            ' only thing changed is the remembered folder; the text box, label and grid still hold
            ' the previous team.
            GoTo elsefalsebranch
        End If

' Code from this label on can be reached only through the jump above, because both branches of the
' extension test end in a GoTo.
elsetruebranch:

        Dim iofile As StreamReader
        ' The reader opens the file with UTF-8 decoding unless a byte order mark names another
        ' encoding. If the file cannot be opened, for example because it was deleted after the
        ' check or is locked, the constructor throws. The exception then leaves the method before
        ' anything on screen has changed.
        iofile = New StreamReader(strFileName)
        ' With the reader already open, the file is checked again. The True branch reads it. The
        ' Else branch only shows a message and leaves oread as "".
        If System.IO.File.Exists(strFileName) = True Then
            ' Peek returns -1 once no characters remain, so the loop runs once per line. An empty
            ' file skips the loop and leaves oread as "", which the field check below then
            ' receives as a single empty field.
            While iofile.Peek <> -1
                ' ReadLine drops the line break and nothing is put in its place. The last field of
                ' one line and the first of the next run together unless a comma ends the line.
                ' Example: lines "A,1" and "2,B" give "A,12,B", three fields instead of four, and
                ' every later index shifts.
                oread = oread & iofile.ReadLine
            End While
            ' A_RAWTEXT shows the whole joined text, every field included.
            A_RAWTEXT.Text = oread
            ' Close releases the file right after the last line is read. The file is therefore not
            ' held open while the fields are checked, parsed and painted into the grid.
            iofile.Close()
        Else
            ' The method does not stop after this message. It goes on to the field check below
            ' with oread still "", and that check decides whether loading continues.
            MsgBox("File Does Not Exist")
        End If

        'VISITOR

        Dim xx As Integer = 0

        ' The fields are checked before anything on screen changes. A file with too few fields or
        ' a value that cannot be used goes to the end, leaving the current team in place.
        If Not TeamFieldsValid(Split(oread, ","), 4) Then
            ' On this path A_RAWTEXT already shows the rejected file's text and the remembered
            ' folder has changed. The team name, colours, grid and A_SAVE keep their earlier
            ' state.
            GoTo elsefalsebranch
        End If

        ' Clearing comes first so a second load replaces the team instead of appending more rows.
        ' From here on the old rows are gone.
        Visitorteam.Rows.Clear()
        ' Grid and B_SELECT are shown as soon as loading starts, before any field is parsed.
        Visitorteam.Visible = True
        ' B_SELECT appears together with the grid on the first load that passes the field check.
        ' Nothing in this method hides it again, so it stays visible after later loads.
        B_SELECT.Visible = True

        ' 12 is one past the last of the row indexes 0 to 11 created below. After a reload, vsubA
        ' therefore names none of the new rows.
        vsubA = 12

        ' Split breaks on every comma with no quoting, so a field that itself holds a comma moves
        ' every later field up one index. Index map used below: 0 name, 4 to 6 text colour, 7 to 9
        ' name background, 10 to 12 accent, 22 to 153 twelve 11-field player blocks, 154 to 158
        ' starter rows, 160 to 195 twelve 3-field tail blocks.
        vraw = Split(oread, ",")
        ' xx counts the fields one at a time, starting from 0. For a file of 196 fields, UBound is
        ' 195 and xx ends at 196, the same as vraw.Length.
        xx = 0
        ' Do Until tests before each pass, so the body runs exactly UBound + 1 times and stops as
        ' soon as xx equals the field count.
        Do Until xx = UBound(vraw) + 1
            xx = xx + 1
        Loop

        ' Field 0 goes into the label as is, with no trimming.
        visitorname.Text = vraw(0)
        ' Each colour takes three fields converted from text to Integer, in red, green, blue
        ' order. Each must convert to a number from 0 to 255. A file with a value outside that
        ' range or with non-numeric text is turned away before the grid is cleared. Example:
        ' fields 4 to 6 holding "255", "255", "0" give yellow
        ' text.
        visitorname.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
        ' These two colours are read back from visitorname to paint every grid cell below, so they
        ' must be assigned before that block.
        visitorname.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
        ' The accent colour goes only to vaccent. The grid below reads only the label's two
        ' colours, so fields 10 to 12 reach no cell.
        vaccent.BackColor = Color.FromArgb(vraw(10), vraw(11), vraw(12))
        ' Refresh repaints the control immediately instead of waiting for the handler to return.
        vaccent.Refresh()
        ' vaccent is made visible only after its new colour is assigned, so it never shows up with
        ' a colour that does not belong to this team.
        vaccent.Visible = True
        ' This repaints the label now with field 0 as its text and the two colours above. On a
        ' reload it replaces the previous team's name at once, even though the grid below is still
        ' being filled.
        visitorname.Refresh()
        ' Row height is fixed from here: users cannot drag it and it is not recalculated from cell
        ' content.
        Visitorteam.AllowUserToResizeRows = False
        ' With AutoSizeRowsMode set to None, each row keeps the template height of 15 set next,
        ' even when its text would need more room.
        Visitorteam.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        ' The template applies only to rows added after it is set, so this must stay ahead of the
        ' Rows.Add calls.
        Visitorteam.RowTemplate.Height = 15

        ' Caps one rating per player at 20. The step of 11 matches the player block length, so zz
        ' visits 31, 42, 53 and so on up to 152, which is the twelfth value (31 + 11 × 11 = 152).
        ' Each is the tenth field of its block and ends up in grid column 10. Comparing a String
        ' with an Integer converts the text to a number, so "25" becomes 20 while "9" stays; a
        ' text comparison would have ranked "9" above "20". Non-numeric text throws
        ' InvalidCastException. This must run before the rows are built, since each row copies the
        ' strings at the moment it is added.
        For zz = 31 To 152 Step 11
            ' Only values strictly above 20 change. A value of exactly 20, smaller values and
            ' negative values all pass through as written.
            If vraw(zz) > 20 Then
                ' The capped value replaces the text in vraw only. A_RAWTEXT was filled from oread
                ' earlier, so it still shows the original number while the grid shows 20.
                vraw(zz) = 20
            Else
            End If
        Next
        ' Each player row has 15 cells: the block's first two fields, an empty column 2 that later
        ' holds the position, the remaining nine block fields, then three fields from the tail
        ' area. Player i (0 to 11) reads block 22 + 11 × i to 32 + 11 × i and tail 160 + 3 × i to
        ' 162 + 3 × i. For the third row (i = 2) that is 44 to 54 and 166 to 168.
        Dim row As String() = New String() {vraw(22), vraw(23), "", vraw(24), vraw(25), vraw(26), vraw(27), vraw(28), vraw(29), vraw(30), vraw(31), vraw(32), vraw(160), vraw(161), vraw(162)}
        ' Rows.Add takes the array as the cell values in column order, starting at column 0, so
        ' the position of each element in the array decides its column. The grid needs at least 15
        ' columns, because the painting below reaches column 14.
        Visitorteam.Rows.Add(row)
        ' Each row is built from a new array, so replacing row here does not touch the cells
        ' already added. Row 1 repeats the pattern one block further on: 22 + 11 = 33 to 43, and
        ' tail 160 + 3 = 163 to 165.
        row = New String() {vraw(33), vraw(34), "", vraw(35), vraw(36), vraw(37), vraw(38), vraw(39), vraw(40), vraw(41), vraw(42), vraw(43), vraw(163), vraw(164), vraw(165)}
        ' Rows.Add appends at the end, so rows are numbered in the order of these calls.
        ' Rows.Clear emptied the grid first, so this second Add creates row 1.
        Visitorteam.Rows.Add(row)
        ' The block field at offset 2 (here 46) lands in column 3, not 2, because the inserted ""
        ' occupies column 2. Every later block field likewise sits one column to the right of its
        ' offset.
        row = New String() {vraw(44), vraw(45), "", vraw(46), vraw(47), vraw(48), vraw(49), vraw(50), vraw(51), vraw(52), vraw(53), vraw(54), vraw(166), vraw(167), vraw(168)}
        Visitorteam.Rows.Add(row)
        ' Row 3 reads block 55 to 65 and tail 169 to 171. Its offset 9 field, 64, is one of the
        ' twelve values capped at 20 above, and it shows in column 10.
        row = New String() {vraw(55), vraw(56), "", vraw(57), vraw(58), vraw(59), vraw(60), vraw(61), vraw(62), vraw(63), vraw(64), vraw(65), vraw(169), vraw(170), vraw(171)}
        Visitorteam.Rows.Add(row)
        ' Row 4 reads block 66 to 76 and tail 172 to 174. The three tail fields always take
        ' columns 12 to 14, right after the block's offset 10 field in column 11.
        row = New String() {vraw(66), vraw(67), "", vraw(68), vraw(69), vraw(70), vraw(71), vraw(72), vraw(73), vraw(74), vraw(75), vraw(76), vraw(172), vraw(173), vraw(174)}
        Visitorteam.Rows.Add(row)
        ' Row 5 reads block 77 to 87 and tail 175 to 177. A block and its tail are linked only by
        ' their position in the file.
        row = New String() {vraw(77), vraw(78), "", vraw(79), vraw(80), vraw(81), vraw(82), vraw(83), vraw(84), vraw(85), vraw(86), vraw(87), vraw(175), vraw(176), vraw(177)}
        Visitorteam.Rows.Add(row)
        ' Row 6 reads block 88 to 98 and tail 178 to 180. The capped field is 97.
        row = New String() {vraw(88), vraw(89), "", vraw(90), vraw(91), vraw(92), vraw(93), vraw(94), vraw(95), vraw(96), vraw(97), vraw(98), vraw(178), vraw(179), vraw(180)}
        Visitorteam.Rows.Add(row)
        ' Row 7 reads block 99 to 109 and tail 181 to 183. The capped field is 108.
        row = New String() {vraw(99), vraw(100), "", vraw(101), vraw(102), vraw(103), vraw(104), vraw(105), vraw(106), vraw(107), vraw(108), vraw(109), vraw(181), vraw(182), vraw(183)}
        Visitorteam.Rows.Add(row)
        ' Row 8 reads block 110 to 120 and tail 184 to 186. The capped field is 119.
        row = New String() {vraw(110), vraw(111), "", vraw(112), vraw(113), vraw(114), vraw(115), vraw(116), vraw(117), vraw(118), vraw(119), vraw(120), vraw(184), vraw(185), vraw(186)}
        Visitorteam.Rows.Add(row)
        ' Row 9 reads block 121 to 131 and tail 187 to 189. The capped field is 130.
        row = New String() {vraw(121), vraw(122), "", vraw(123), vraw(124), vraw(125), vraw(126), vraw(127), vraw(128), vraw(129), vraw(130), vraw(131), vraw(187), vraw(188), vraw(189)}
        Visitorteam.Rows.Add(row)
        ' Row 10 reads block 132 to 142 and tail 190 to 192. This block ends at 142, and the last
        ' one starts at 143 with no gap between them.
        row = New String() {vraw(132), vraw(133), "", vraw(134), vraw(135), vraw(136), vraw(137), vraw(138), vraw(139), vraw(140), vraw(141), vraw(142), vraw(190), vraw(191), vraw(192)}
        Visitorteam.Rows.Add(row)
        ' Last row: block 143 to 153 and tail 193 to 195. 195 is the highest index read, so the
        ' file must hold at least 196 fields, or the load ends before the grid is cleared.
        row = New String() {vraw(143), vraw(144), "", vraw(145), vraw(146), vraw(147), vraw(148), vraw(149), vraw(150), vraw(151), vraw(152), vraw(153), vraw(193), vraw(194), vraw(195)}
        ' After this twelfth Add the grid holds rows 0 to 11. That is the range the painting below
        ' assumes and the range that fields 154 to 158 must name.
        Visitorteam.Rows.Add(row)

        ' Paints all 180 cells, columns 0 to 14 and rows 0 to 11, in the team's colours. Four
        ' passes follow: background here, then text colour, selection background and selection
        ' text. The indexer takes (column, row). Columns 0 to 10 are set row by row and 11 to 14
        ' column by column, but each cell of the 15 × 12 area is set once per property. A row or
        ' column added to the grid would need matching lines, or it keeps the default style.
        Visitorteam(0, 0).Style.BackColor = visitorname.BackColor
        ' Each assignment goes through the cell's own Style, which takes precedence over the grid,
        ' column and row default styles for that cell. Changing those defaults later will not
        ' recolour these cells.
        Visitorteam(1, 0).Style.BackColor = visitorname.BackColor
        ' Column 2 is painted even though it is empty now. The starter labels are written into it
        ' at the end, and they take on these colours.
        Visitorteam(2, 0).Style.BackColor = visitorname.BackColor
        Visitorteam(3, 0).Style.BackColor = visitorname.BackColor
        Visitorteam(4, 0).Style.BackColor = visitorname.BackColor
        Visitorteam(5, 0).Style.BackColor = visitorname.BackColor
        Visitorteam(6, 0).Style.BackColor = visitorname.BackColor
        Visitorteam(7, 0).Style.BackColor = visitorname.BackColor
        Visitorteam(8, 0).Style.BackColor = visitorname.BackColor
        Visitorteam(9, 0).Style.BackColor = visitorname.BackColor
        Visitorteam(10, 0).Style.BackColor = visitorname.BackColor
        ' Row 1 starts here. In this pass, 11 columns × 12 rows = 132 of the 180 assignments are
        ' done this way, before columns 11 to 14 follow.
        Visitorteam(0, 1).Style.BackColor = visitorname.BackColor
        Visitorteam(1, 1).Style.BackColor = visitorname.BackColor
        Visitorteam(2, 1).Style.BackColor = visitorname.BackColor
        Visitorteam(3, 1).Style.BackColor = visitorname.BackColor
        Visitorteam(4, 1).Style.BackColor = visitorname.BackColor
        Visitorteam(5, 1).Style.BackColor = visitorname.BackColor
        Visitorteam(6, 1).Style.BackColor = visitorname.BackColor
        Visitorteam(7, 1).Style.BackColor = visitorname.BackColor
        Visitorteam(8, 1).Style.BackColor = visitorname.BackColor
        Visitorteam(9, 1).Style.BackColor = visitorname.BackColor
        Visitorteam(10, 1).Style.BackColor = visitorname.BackColor
        Visitorteam(0, 2).Style.BackColor = visitorname.BackColor
        ' Reading visitorname.BackColor returns a Color, which is a structure, so each cell
        ' receives its own copy. Recolouring the label afterwards leaves the grid unchanged.
        Visitorteam(1, 2).Style.BackColor = visitorname.BackColor
        Visitorteam(2, 2).Style.BackColor = visitorname.BackColor
        Visitorteam(3, 2).Style.BackColor = visitorname.BackColor
        Visitorteam(4, 2).Style.BackColor = visitorname.BackColor
        Visitorteam(5, 2).Style.BackColor = visitorname.BackColor
        Visitorteam(6, 2).Style.BackColor = visitorname.BackColor
        Visitorteam(7, 2).Style.BackColor = visitorname.BackColor
        Visitorteam(8, 2).Style.BackColor = visitorname.BackColor
        Visitorteam(9, 2).Style.BackColor = visitorname.BackColor
        Visitorteam(10, 2).Style.BackColor = visitorname.BackColor
        Visitorteam(0, 3).Style.BackColor = visitorname.BackColor
        ' Rows.Clear discarded the earlier rows together with their cell styles, so each new cell
        ' starts out in the default style. Any cell left out of these lines would appear in
        ' default colours among the team's colours.
        Visitorteam(1, 3).Style.BackColor = visitorname.BackColor
        Visitorteam(2, 3).Style.BackColor = visitorname.BackColor
        Visitorteam(3, 3).Style.BackColor = visitorname.BackColor
        Visitorteam(4, 3).Style.BackColor = visitorname.BackColor
        Visitorteam(5, 3).Style.BackColor = visitorname.BackColor
        Visitorteam(6, 3).Style.BackColor = visitorname.BackColor
        Visitorteam(7, 3).Style.BackColor = visitorname.BackColor
        Visitorteam(8, 3).Style.BackColor = visitorname.BackColor
        Visitorteam(9, 3).Style.BackColor = visitorname.BackColor
        Visitorteam(10, 3).Style.BackColor = visitorname.BackColor
        Visitorteam(0, 4).Style.BackColor = visitorname.BackColor
        Visitorteam(1, 4).Style.BackColor = visitorname.BackColor
        Visitorteam(2, 4).Style.BackColor = visitorname.BackColor
        ' For example, Visitorteam(3, 4) is column 3 of row 4. That cell shows the fifth player's
        ' offset 2 field, field 68.
        Visitorteam(3, 4).Style.BackColor = visitorname.BackColor
        Visitorteam(4, 4).Style.BackColor = visitorname.BackColor
        Visitorteam(5, 4).Style.BackColor = visitorname.BackColor
        Visitorteam(6, 4).Style.BackColor = visitorname.BackColor
        Visitorteam(7, 4).Style.BackColor = visitorname.BackColor
        Visitorteam(8, 4).Style.BackColor = visitorname.BackColor
        Visitorteam(9, 4).Style.BackColor = visitorname.BackColor
        Visitorteam(10, 4).Style.BackColor = visitorname.BackColor
        Visitorteam(0, 5).Style.BackColor = visitorname.BackColor
        Visitorteam(1, 5).Style.BackColor = visitorname.BackColor
        Visitorteam(2, 5).Style.BackColor = visitorname.BackColor
        Visitorteam(3, 5).Style.BackColor = visitorname.BackColor
        Visitorteam(4, 5).Style.BackColor = visitorname.BackColor
        Visitorteam(5, 5).Style.BackColor = visitorname.BackColor
        Visitorteam(6, 5).Style.BackColor = visitorname.BackColor
        Visitorteam(7, 5).Style.BackColor = visitorname.BackColor
        Visitorteam(8, 5).Style.BackColor = visitorname.BackColor
        Visitorteam(9, 5).Style.BackColor = visitorname.BackColor
        Visitorteam(10, 5).Style.BackColor = visitorname.BackColor
        Visitorteam(0, 6).Style.BackColor = visitorname.BackColor
        Visitorteam(1, 6).Style.BackColor = visitorname.BackColor
        Visitorteam(2, 6).Style.BackColor = visitorname.BackColor
        Visitorteam(3, 6).Style.BackColor = visitorname.BackColor
        Visitorteam(4, 6).Style.BackColor = visitorname.BackColor
        Visitorteam(5, 6).Style.BackColor = visitorname.BackColor
        Visitorteam(6, 6).Style.BackColor = visitorname.BackColor
        Visitorteam(7, 6).Style.BackColor = visitorname.BackColor
        Visitorteam(8, 6).Style.BackColor = visitorname.BackColor
        Visitorteam(9, 6).Style.BackColor = visitorname.BackColor
        Visitorteam(10, 6).Style.BackColor = visitorname.BackColor
        Visitorteam(0, 7).Style.BackColor = visitorname.BackColor
        Visitorteam(1, 7).Style.BackColor = visitorname.BackColor
        Visitorteam(2, 7).Style.BackColor = visitorname.BackColor
        Visitorteam(3, 7).Style.BackColor = visitorname.BackColor
        Visitorteam(4, 7).Style.BackColor = visitorname.BackColor
        Visitorteam(5, 7).Style.BackColor = visitorname.BackColor
        Visitorteam(6, 7).Style.BackColor = visitorname.BackColor
        Visitorteam(7, 7).Style.BackColor = visitorname.BackColor
        Visitorteam(8, 7).Style.BackColor = visitorname.BackColor
        Visitorteam(9, 7).Style.BackColor = visitorname.BackColor
        Visitorteam(10, 7).Style.BackColor = visitorname.BackColor
        Visitorteam(0, 8).Style.BackColor = visitorname.BackColor
        Visitorteam(1, 8).Style.BackColor = visitorname.BackColor
        Visitorteam(2, 8).Style.BackColor = visitorname.BackColor
        Visitorteam(3, 8).Style.BackColor = visitorname.BackColor
        Visitorteam(4, 8).Style.BackColor = visitorname.BackColor
        Visitorteam(5, 8).Style.BackColor = visitorname.BackColor
        Visitorteam(6, 8).Style.BackColor = visitorname.BackColor
        Visitorteam(7, 8).Style.BackColor = visitorname.BackColor
        Visitorteam(8, 8).Style.BackColor = visitorname.BackColor
        Visitorteam(9, 8).Style.BackColor = visitorname.BackColor
        Visitorteam(10, 8).Style.BackColor = visitorname.BackColor
        Visitorteam(0, 9).Style.BackColor = visitorname.BackColor
        Visitorteam(1, 9).Style.BackColor = visitorname.BackColor
        Visitorteam(2, 9).Style.BackColor = visitorname.BackColor
        Visitorteam(3, 9).Style.BackColor = visitorname.BackColor
        Visitorteam(4, 9).Style.BackColor = visitorname.BackColor
        Visitorteam(5, 9).Style.BackColor = visitorname.BackColor
        Visitorteam(6, 9).Style.BackColor = visitorname.BackColor
        Visitorteam(7, 9).Style.BackColor = visitorname.BackColor
        Visitorteam(8, 9).Style.BackColor = visitorname.BackColor
        Visitorteam(9, 9).Style.BackColor = visitorname.BackColor
        Visitorteam(10, 9).Style.BackColor = visitorname.BackColor
        Visitorteam(0, 10).Style.BackColor = visitorname.BackColor
        Visitorteam(1, 10).Style.BackColor = visitorname.BackColor
        Visitorteam(2, 10).Style.BackColor = visitorname.BackColor
        Visitorteam(3, 10).Style.BackColor = visitorname.BackColor
        Visitorteam(4, 10).Style.BackColor = visitorname.BackColor
        Visitorteam(5, 10).Style.BackColor = visitorname.BackColor
        Visitorteam(6, 10).Style.BackColor = visitorname.BackColor
        Visitorteam(7, 10).Style.BackColor = visitorname.BackColor
        Visitorteam(8, 10).Style.BackColor = visitorname.BackColor
        Visitorteam(9, 10).Style.BackColor = visitorname.BackColor
        Visitorteam(10, 10).Style.BackColor = visitorname.BackColor
        Visitorteam(0, 11).Style.BackColor = visitorname.BackColor
        Visitorteam(1, 11).Style.BackColor = visitorname.BackColor
        Visitorteam(2, 11).Style.BackColor = visitorname.BackColor
        Visitorteam(3, 11).Style.BackColor = visitorname.BackColor
        Visitorteam(4, 11).Style.BackColor = visitorname.BackColor
        Visitorteam(5, 11).Style.BackColor = visitorname.BackColor
        Visitorteam(6, 11).Style.BackColor = visitorname.BackColor
        Visitorteam(7, 11).Style.BackColor = visitorname.BackColor
        Visitorteam(8, 11).Style.BackColor = visitorname.BackColor
        Visitorteam(9, 11).Style.BackColor = visitorname.BackColor
        Visitorteam(10, 11).Style.BackColor = visitorname.BackColor
        ' Column 11 holds each player's last block field. From here on, the first indexer argument
        ' stays fixed while the row runs from 0 to 11.
        Visitorteam(11, 0).Style.BackColor = visitorname.BackColor
        Visitorteam(11, 1).Style.BackColor = visitorname.BackColor
        Visitorteam(11, 2).Style.BackColor = visitorname.BackColor
        Visitorteam(11, 3).Style.BackColor = visitorname.BackColor
        Visitorteam(11, 4).Style.BackColor = visitorname.BackColor
        Visitorteam(11, 5).Style.BackColor = visitorname.BackColor
        Visitorteam(11, 6).Style.BackColor = visitorname.BackColor
        Visitorteam(11, 7).Style.BackColor = visitorname.BackColor
        Visitorteam(11, 8).Style.BackColor = visitorname.BackColor
        Visitorteam(11, 9).Style.BackColor = visitorname.BackColor
        Visitorteam(11, 10).Style.BackColor = visitorname.BackColor
        Visitorteam(11, 11).Style.BackColor = visitorname.BackColor
        ' Column 12 is the first of the three tail columns. It holds fields 160, 163 and so on up
        ' to 193.
        Visitorteam(12, 0).Style.BackColor = visitorname.BackColor
        Visitorteam(12, 1).Style.BackColor = visitorname.BackColor
        Visitorteam(12, 2).Style.BackColor = visitorname.BackColor
        Visitorteam(12, 3).Style.BackColor = visitorname.BackColor
        Visitorteam(12, 4).Style.BackColor = visitorname.BackColor
        Visitorteam(12, 5).Style.BackColor = visitorname.BackColor
        Visitorteam(12, 6).Style.BackColor = visitorname.BackColor
        Visitorteam(12, 7).Style.BackColor = visitorname.BackColor
        Visitorteam(12, 8).Style.BackColor = visitorname.BackColor
        Visitorteam(12, 9).Style.BackColor = visitorname.BackColor
        Visitorteam(12, 10).Style.BackColor = visitorname.BackColor
        Visitorteam(12, 11).Style.BackColor = visitorname.BackColor
        ' Column 13 holds the middle tail fields, 161, 164 and so on up to 194.
        Visitorteam(13, 0).Style.BackColor = visitorname.BackColor
        Visitorteam(13, 1).Style.BackColor = visitorname.BackColor
        Visitorteam(13, 2).Style.BackColor = visitorname.BackColor
        Visitorteam(13, 3).Style.BackColor = visitorname.BackColor
        Visitorteam(13, 4).Style.BackColor = visitorname.BackColor
        Visitorteam(13, 5).Style.BackColor = visitorname.BackColor
        Visitorteam(13, 6).Style.BackColor = visitorname.BackColor
        Visitorteam(13, 7).Style.BackColor = visitorname.BackColor
        Visitorteam(13, 8).Style.BackColor = visitorname.BackColor
        Visitorteam(13, 9).Style.BackColor = visitorname.BackColor
        Visitorteam(13, 10).Style.BackColor = visitorname.BackColor
        Visitorteam(13, 11).Style.BackColor = visitorname.BackColor
        ' Column 14 holds tail fields 162 through 195 and is the last column any pass touches. A
        ' grid with fewer columns throws an ArgumentOutOfRangeException at the first column 14
        ' access.
        Visitorteam(14, 0).Style.BackColor = visitorname.BackColor
        Visitorteam(14, 1).Style.BackColor = visitorname.BackColor
        Visitorteam(14, 2).Style.BackColor = visitorname.BackColor
        Visitorteam(14, 3).Style.BackColor = visitorname.BackColor
        Visitorteam(14, 4).Style.BackColor = visitorname.BackColor
        Visitorteam(14, 5).Style.BackColor = visitorname.BackColor
        Visitorteam(14, 6).Style.BackColor = visitorname.BackColor
        Visitorteam(14, 7).Style.BackColor = visitorname.BackColor
        Visitorteam(14, 8).Style.BackColor = visitorname.BackColor
        Visitorteam(14, 9).Style.BackColor = visitorname.BackColor
        Visitorteam(14, 10).Style.BackColor = visitorname.BackColor
        Visitorteam(14, 11).Style.BackColor = visitorname.BackColor
        ' Text colour pass over the same 180 cells.
        Visitorteam(0, 0).Style.ForeColor = visitorname.ForeColor
        ' The text pass reads visitorname.ForeColor, which came from fields 4 to 6. The four
        ' passes set different properties, so their order does not change the result.
        Visitorteam(1, 0).Style.ForeColor = visitorname.ForeColor
        Visitorteam(2, 0).Style.ForeColor = visitorname.ForeColor
        Visitorteam(3, 0).Style.ForeColor = visitorname.ForeColor
        Visitorteam(4, 0).Style.ForeColor = visitorname.ForeColor
        Visitorteam(5, 0).Style.ForeColor = visitorname.ForeColor
        Visitorteam(6, 0).Style.ForeColor = visitorname.ForeColor
        Visitorteam(7, 0).Style.ForeColor = visitorname.ForeColor
        Visitorteam(8, 0).Style.ForeColor = visitorname.ForeColor
        Visitorteam(9, 0).Style.ForeColor = visitorname.ForeColor
        Visitorteam(10, 0).Style.ForeColor = visitorname.ForeColor
        Visitorteam(0, 1).Style.ForeColor = visitorname.ForeColor
        Visitorteam(1, 1).Style.ForeColor = visitorname.ForeColor
        Visitorteam(2, 1).Style.ForeColor = visitorname.ForeColor
        Visitorteam(3, 1).Style.ForeColor = visitorname.ForeColor
        Visitorteam(4, 1).Style.ForeColor = visitorname.ForeColor
        Visitorteam(5, 1).Style.ForeColor = visitorname.ForeColor
        Visitorteam(6, 1).Style.ForeColor = visitorname.ForeColor
        Visitorteam(7, 1).Style.ForeColor = visitorname.ForeColor
        Visitorteam(8, 1).Style.ForeColor = visitorname.ForeColor
        Visitorteam(9, 1).Style.ForeColor = visitorname.ForeColor
        Visitorteam(10, 1).Style.ForeColor = visitorname.ForeColor
        Visitorteam(0, 2).Style.ForeColor = visitorname.ForeColor
        Visitorteam(1, 2).Style.ForeColor = visitorname.ForeColor
        Visitorteam(2, 2).Style.ForeColor = visitorname.ForeColor
        Visitorteam(3, 2).Style.ForeColor = visitorname.ForeColor
        Visitorteam(4, 2).Style.ForeColor = visitorname.ForeColor
        Visitorteam(5, 2).Style.ForeColor = visitorname.ForeColor
        Visitorteam(6, 2).Style.ForeColor = visitorname.ForeColor
        Visitorteam(7, 2).Style.ForeColor = visitorname.ForeColor
        Visitorteam(8, 2).Style.ForeColor = visitorname.ForeColor
        Visitorteam(9, 2).Style.ForeColor = visitorname.ForeColor
        Visitorteam(10, 2).Style.ForeColor = visitorname.ForeColor
        Visitorteam(0, 3).Style.ForeColor = visitorname.ForeColor
        Visitorteam(1, 3).Style.ForeColor = visitorname.ForeColor
        Visitorteam(2, 3).Style.ForeColor = visitorname.ForeColor
        Visitorteam(3, 3).Style.ForeColor = visitorname.ForeColor
        Visitorteam(4, 3).Style.ForeColor = visitorname.ForeColor
        Visitorteam(5, 3).Style.ForeColor = visitorname.ForeColor
        Visitorteam(6, 3).Style.ForeColor = visitorname.ForeColor
        Visitorteam(7, 3).Style.ForeColor = visitorname.ForeColor
        Visitorteam(8, 3).Style.ForeColor = visitorname.ForeColor
        Visitorteam(9, 3).Style.ForeColor = visitorname.ForeColor
        Visitorteam(10, 3).Style.ForeColor = visitorname.ForeColor
        Visitorteam(0, 4).Style.ForeColor = visitorname.ForeColor
        Visitorteam(1, 4).Style.ForeColor = visitorname.ForeColor
        Visitorteam(2, 4).Style.ForeColor = visitorname.ForeColor
        Visitorteam(3, 4).Style.ForeColor = visitorname.ForeColor
        Visitorteam(4, 4).Style.ForeColor = visitorname.ForeColor
        Visitorteam(5, 4).Style.ForeColor = visitorname.ForeColor
        Visitorteam(6, 4).Style.ForeColor = visitorname.ForeColor
        Visitorteam(7, 4).Style.ForeColor = visitorname.ForeColor
        Visitorteam(8, 4).Style.ForeColor = visitorname.ForeColor
        Visitorteam(9, 4).Style.ForeColor = visitorname.ForeColor
        Visitorteam(10, 4).Style.ForeColor = visitorname.ForeColor
        Visitorteam(0, 5).Style.ForeColor = visitorname.ForeColor
        Visitorteam(1, 5).Style.ForeColor = visitorname.ForeColor
        Visitorteam(2, 5).Style.ForeColor = visitorname.ForeColor
        Visitorteam(3, 5).Style.ForeColor = visitorname.ForeColor
        Visitorteam(4, 5).Style.ForeColor = visitorname.ForeColor
        Visitorteam(5, 5).Style.ForeColor = visitorname.ForeColor
        Visitorteam(6, 5).Style.ForeColor = visitorname.ForeColor
        Visitorteam(7, 5).Style.ForeColor = visitorname.ForeColor
        Visitorteam(8, 5).Style.ForeColor = visitorname.ForeColor
        Visitorteam(9, 5).Style.ForeColor = visitorname.ForeColor
        Visitorteam(10, 5).Style.ForeColor = visitorname.ForeColor
        Visitorteam(0, 6).Style.ForeColor = visitorname.ForeColor
        Visitorteam(1, 6).Style.ForeColor = visitorname.ForeColor
        Visitorteam(2, 6).Style.ForeColor = visitorname.ForeColor
        Visitorteam(3, 6).Style.ForeColor = visitorname.ForeColor
        Visitorteam(4, 6).Style.ForeColor = visitorname.ForeColor
        Visitorteam(5, 6).Style.ForeColor = visitorname.ForeColor
        Visitorteam(6, 6).Style.ForeColor = visitorname.ForeColor
        Visitorteam(7, 6).Style.ForeColor = visitorname.ForeColor
        Visitorteam(8, 6).Style.ForeColor = visitorname.ForeColor
        Visitorteam(9, 6).Style.ForeColor = visitorname.ForeColor
        Visitorteam(10, 6).Style.ForeColor = visitorname.ForeColor
        Visitorteam(0, 7).Style.ForeColor = visitorname.ForeColor
        Visitorteam(1, 7).Style.ForeColor = visitorname.ForeColor
        Visitorteam(2, 7).Style.ForeColor = visitorname.ForeColor
        Visitorteam(3, 7).Style.ForeColor = visitorname.ForeColor
        Visitorteam(4, 7).Style.ForeColor = visitorname.ForeColor
        Visitorteam(5, 7).Style.ForeColor = visitorname.ForeColor
        Visitorteam(6, 7).Style.ForeColor = visitorname.ForeColor
        Visitorteam(7, 7).Style.ForeColor = visitorname.ForeColor
        Visitorteam(8, 7).Style.ForeColor = visitorname.ForeColor
        Visitorteam(9, 7).Style.ForeColor = visitorname.ForeColor
        Visitorteam(10, 7).Style.ForeColor = visitorname.ForeColor
        Visitorteam(0, 8).Style.ForeColor = visitorname.ForeColor
        Visitorteam(1, 8).Style.ForeColor = visitorname.ForeColor
        Visitorteam(2, 8).Style.ForeColor = visitorname.ForeColor
        Visitorteam(3, 8).Style.ForeColor = visitorname.ForeColor
        Visitorteam(4, 8).Style.ForeColor = visitorname.ForeColor
        Visitorteam(5, 8).Style.ForeColor = visitorname.ForeColor
        Visitorteam(6, 8).Style.ForeColor = visitorname.ForeColor
        Visitorteam(7, 8).Style.ForeColor = visitorname.ForeColor
        Visitorteam(8, 8).Style.ForeColor = visitorname.ForeColor
        Visitorteam(9, 8).Style.ForeColor = visitorname.ForeColor
        Visitorteam(10, 8).Style.ForeColor = visitorname.ForeColor
        Visitorteam(0, 9).Style.ForeColor = visitorname.ForeColor
        Visitorteam(1, 9).Style.ForeColor = visitorname.ForeColor
        Visitorteam(2, 9).Style.ForeColor = visitorname.ForeColor
        Visitorteam(3, 9).Style.ForeColor = visitorname.ForeColor
        Visitorteam(4, 9).Style.ForeColor = visitorname.ForeColor
        Visitorteam(5, 9).Style.ForeColor = visitorname.ForeColor
        Visitorteam(6, 9).Style.ForeColor = visitorname.ForeColor
        Visitorteam(7, 9).Style.ForeColor = visitorname.ForeColor
        Visitorteam(8, 9).Style.ForeColor = visitorname.ForeColor
        Visitorteam(9, 9).Style.ForeColor = visitorname.ForeColor
        Visitorteam(10, 9).Style.ForeColor = visitorname.ForeColor
        Visitorteam(0, 10).Style.ForeColor = visitorname.ForeColor
        Visitorteam(1, 10).Style.ForeColor = visitorname.ForeColor
        Visitorteam(2, 10).Style.ForeColor = visitorname.ForeColor
        Visitorteam(3, 10).Style.ForeColor = visitorname.ForeColor
        Visitorteam(4, 10).Style.ForeColor = visitorname.ForeColor
        Visitorteam(5, 10).Style.ForeColor = visitorname.ForeColor
        Visitorteam(6, 10).Style.ForeColor = visitorname.ForeColor
        Visitorteam(7, 10).Style.ForeColor = visitorname.ForeColor
        Visitorteam(8, 10).Style.ForeColor = visitorname.ForeColor
        Visitorteam(9, 10).Style.ForeColor = visitorname.ForeColor
        Visitorteam(10, 10).Style.ForeColor = visitorname.ForeColor
        Visitorteam(0, 11).Style.ForeColor = visitorname.ForeColor
        Visitorteam(1, 11).Style.ForeColor = visitorname.ForeColor
        Visitorteam(2, 11).Style.ForeColor = visitorname.ForeColor
        Visitorteam(3, 11).Style.ForeColor = visitorname.ForeColor
        Visitorteam(4, 11).Style.ForeColor = visitorname.ForeColor
        Visitorteam(5, 11).Style.ForeColor = visitorname.ForeColor
        Visitorteam(6, 11).Style.ForeColor = visitorname.ForeColor
        Visitorteam(7, 11).Style.ForeColor = visitorname.ForeColor
        Visitorteam(8, 11).Style.ForeColor = visitorname.ForeColor
        Visitorteam(9, 11).Style.ForeColor = visitorname.ForeColor
        Visitorteam(10, 11).Style.ForeColor = visitorname.ForeColor
        ' The column-by-column part of the text pass begins here, following the same column 11 to
        ' 14 layout as the background pass.
        Visitorteam(11, 0).Style.ForeColor = visitorname.ForeColor
        Visitorteam(11, 1).Style.ForeColor = visitorname.ForeColor
        Visitorteam(11, 2).Style.ForeColor = visitorname.ForeColor
        Visitorteam(11, 3).Style.ForeColor = visitorname.ForeColor
        Visitorteam(11, 4).Style.ForeColor = visitorname.ForeColor
        Visitorteam(11, 5).Style.ForeColor = visitorname.ForeColor
        Visitorteam(11, 6).Style.ForeColor = visitorname.ForeColor
        Visitorteam(11, 7).Style.ForeColor = visitorname.ForeColor
        Visitorteam(11, 8).Style.ForeColor = visitorname.ForeColor
        Visitorteam(11, 9).Style.ForeColor = visitorname.ForeColor
        Visitorteam(11, 10).Style.ForeColor = visitorname.ForeColor
        Visitorteam(11, 11).Style.ForeColor = visitorname.ForeColor
        Visitorteam(12, 0).Style.ForeColor = visitorname.ForeColor
        Visitorteam(12, 1).Style.ForeColor = visitorname.ForeColor
        Visitorteam(12, 2).Style.ForeColor = visitorname.ForeColor
        Visitorteam(12, 3).Style.ForeColor = visitorname.ForeColor
        Visitorteam(12, 4).Style.ForeColor = visitorname.ForeColor
        Visitorteam(12, 5).Style.ForeColor = visitorname.ForeColor
        Visitorteam(12, 6).Style.ForeColor = visitorname.ForeColor
        Visitorteam(12, 7).Style.ForeColor = visitorname.ForeColor
        Visitorteam(12, 8).Style.ForeColor = visitorname.ForeColor
        Visitorteam(12, 9).Style.ForeColor = visitorname.ForeColor
        Visitorteam(12, 10).Style.ForeColor = visitorname.ForeColor
        Visitorteam(12, 11).Style.ForeColor = visitorname.ForeColor
        Visitorteam(13, 0).Style.ForeColor = visitorname.ForeColor
        Visitorteam(13, 1).Style.ForeColor = visitorname.ForeColor
        Visitorteam(13, 2).Style.ForeColor = visitorname.ForeColor
        Visitorteam(13, 3).Style.ForeColor = visitorname.ForeColor
        Visitorteam(13, 4).Style.ForeColor = visitorname.ForeColor
        Visitorteam(13, 5).Style.ForeColor = visitorname.ForeColor
        Visitorteam(13, 6).Style.ForeColor = visitorname.ForeColor
        Visitorteam(13, 7).Style.ForeColor = visitorname.ForeColor
        Visitorteam(13, 8).Style.ForeColor = visitorname.ForeColor
        Visitorteam(13, 9).Style.ForeColor = visitorname.ForeColor
        Visitorteam(13, 10).Style.ForeColor = visitorname.ForeColor
        Visitorteam(13, 11).Style.ForeColor = visitorname.ForeColor
        Visitorteam(14, 0).Style.ForeColor = visitorname.ForeColor
        Visitorteam(14, 1).Style.ForeColor = visitorname.ForeColor
        Visitorteam(14, 2).Style.ForeColor = visitorname.ForeColor
        Visitorteam(14, 3).Style.ForeColor = visitorname.ForeColor
        Visitorteam(14, 4).Style.ForeColor = visitorname.ForeColor
        Visitorteam(14, 5).Style.ForeColor = visitorname.ForeColor
        Visitorteam(14, 6).Style.ForeColor = visitorname.ForeColor
        Visitorteam(14, 7).Style.ForeColor = visitorname.ForeColor
        Visitorteam(14, 8).Style.ForeColor = visitorname.ForeColor
        Visitorteam(14, 9).Style.ForeColor = visitorname.ForeColor
        Visitorteam(14, 10).Style.ForeColor = visitorname.ForeColor
        ' At this point every cell has both of its normal colours. The selection colours still
        ' follow the grid defaults until the next two passes.
        Visitorteam(14, 11).Style.ForeColor = visitorname.ForeColor
        ' Selection background equals the normal background, so a selected cell looks the same as
        ' an unselected one.
        Visitorteam(0, 0).Style.SelectionBackColor = visitorname.BackColor
        ' Because the selection colours match the normal ones, clicking or arrowing through the
        ' grid gives no coloured cue of the current cell.
        Visitorteam(1, 0).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(2, 0).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(3, 0).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(4, 0).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(5, 0).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(6, 0).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(7, 0).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(8, 0).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(9, 0).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(10, 0).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(0, 1).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(1, 1).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(2, 1).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(3, 1).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(4, 1).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(5, 1).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(6, 1).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(7, 1).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(8, 1).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(9, 1).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(10, 1).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(0, 2).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(1, 2).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(2, 2).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(3, 2).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(4, 2).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(5, 2).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(6, 2).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(7, 2).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(8, 2).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(9, 2).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(10, 2).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(0, 3).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(1, 3).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(2, 3).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(3, 3).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(4, 3).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(5, 3).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(6, 3).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(7, 3).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(8, 3).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(9, 3).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(10, 3).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(0, 4).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(1, 4).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(2, 4).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(3, 4).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(4, 4).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(5, 4).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(6, 4).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(7, 4).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(8, 4).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(9, 4).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(10, 4).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(0, 5).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(1, 5).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(2, 5).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(3, 5).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(4, 5).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(5, 5).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(6, 5).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(7, 5).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(8, 5).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(9, 5).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(10, 5).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(0, 6).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(1, 6).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(2, 6).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(3, 6).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(4, 6).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(5, 6).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(6, 6).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(7, 6).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(8, 6).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(9, 6).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(10, 6).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(0, 7).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(1, 7).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(2, 7).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(3, 7).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(4, 7).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(5, 7).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(6, 7).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(7, 7).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(8, 7).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(9, 7).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(10, 7).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(0, 8).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(1, 8).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(2, 8).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(3, 8).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(4, 8).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(5, 8).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(6, 8).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(7, 8).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(8, 8).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(9, 8).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(10, 8).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(0, 9).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(1, 9).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(2, 9).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(3, 9).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(4, 9).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(5, 9).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(6, 9).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(7, 9).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(8, 9).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(9, 9).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(10, 9).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(0, 10).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(1, 10).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(2, 10).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(3, 10).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(4, 10).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(5, 10).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(6, 10).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(7, 10).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(8, 10).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(9, 10).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(10, 10).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(0, 11).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(1, 11).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(2, 11).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(3, 11).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(4, 11).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(5, 11).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(6, 11).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(7, 11).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(8, 11).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(9, 11).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(10, 11).Style.SelectionBackColor = visitorname.BackColor
        ' Columns 11 to 14 get the same selection background, so the tail columns do not stand out
        ' when selected either.
        Visitorteam(11, 0).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(11, 1).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(11, 2).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(11, 3).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(11, 4).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(11, 5).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(11, 6).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(11, 7).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(11, 8).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(11, 9).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(11, 10).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(11, 11).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(12, 0).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(12, 1).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(12, 2).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(12, 3).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(12, 4).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(12, 5).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(12, 6).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(12, 7).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(12, 8).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(12, 9).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(12, 10).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(12, 11).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(13, 0).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(13, 1).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(13, 2).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(13, 3).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(13, 4).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(13, 5).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(13, 6).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(13, 7).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(13, 8).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(13, 9).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(13, 10).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(13, 11).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(14, 0).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(14, 1).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(14, 2).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(14, 3).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(14, 4).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(14, 5).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(14, 6).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(14, 7).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(14, 8).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(14, 9).Style.SelectionBackColor = visitorname.BackColor
        Visitorteam(14, 10).Style.SelectionBackColor = visitorname.BackColor
        ' This ends the third pass. Only the selection text colour is still at the grid default.
        Visitorteam(14, 11).Style.SelectionBackColor = visitorname.BackColor
        ' Selection text colour likewise matches the normal text colour.
        Visitorteam(0, 0).Style.SelectionForeColor = visitorname.ForeColor
        ' After this last pass, all four colour properties of every cell come from the two label
        ' colours, which came from fields 4 to 9.
        Visitorteam(1, 0).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(2, 0).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(3, 0).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(4, 0).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(5, 0).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(6, 0).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(7, 0).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(8, 0).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(9, 0).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(10, 0).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(0, 1).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(1, 1).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(2, 1).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(3, 1).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(4, 1).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(5, 1).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(6, 1).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(7, 1).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(8, 1).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(9, 1).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(10, 1).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(0, 2).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(1, 2).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(2, 2).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(3, 2).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(4, 2).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(5, 2).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(6, 2).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(7, 2).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(8, 2).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(9, 2).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(10, 2).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(0, 3).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(1, 3).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(2, 3).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(3, 3).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(4, 3).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(5, 3).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(6, 3).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(7, 3).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(8, 3).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(9, 3).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(10, 3).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(0, 4).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(1, 4).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(2, 4).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(3, 4).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(4, 4).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(5, 4).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(6, 4).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(7, 4).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(8, 4).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(9, 4).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(10, 4).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(0, 5).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(1, 5).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(2, 5).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(3, 5).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(4, 5).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(5, 5).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(6, 5).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(7, 5).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(8, 5).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(9, 5).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(10, 5).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(0, 6).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(1, 6).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(2, 6).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(3, 6).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(4, 6).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(5, 6).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(6, 6).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(7, 6).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(8, 6).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(9, 6).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(10, 6).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(0, 7).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(1, 7).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(2, 7).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(3, 7).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(4, 7).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(5, 7).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(6, 7).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(7, 7).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(8, 7).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(9, 7).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(10, 7).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(0, 8).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(1, 8).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(2, 8).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(3, 8).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(4, 8).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(5, 8).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(6, 8).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(7, 8).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(8, 8).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(9, 8).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(10, 8).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(0, 9).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(1, 9).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(2, 9).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(3, 9).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(4, 9).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(5, 9).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(6, 9).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(7, 9).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(8, 9).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(9, 9).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(10, 9).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(0, 10).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(1, 10).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(2, 10).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(3, 10).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(4, 10).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(5, 10).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(6, 10).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(7, 10).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(8, 10).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(9, 10).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(10, 10).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(0, 11).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(1, 11).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(2, 11).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(3, 11).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(4, 11).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(5, 11).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(6, 11).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(7, 11).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(8, 11).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(9, 11).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(10, 11).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(11, 0).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(11, 1).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(11, 2).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(11, 3).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(11, 4).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(11, 5).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(11, 6).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(11, 7).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(11, 8).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(11, 9).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(11, 10).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(11, 11).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(12, 0).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(12, 1).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(12, 2).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(12, 3).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(12, 4).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(12, 5).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(12, 6).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(12, 7).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(12, 8).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(12, 9).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(12, 10).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(12, 11).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(13, 0).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(13, 1).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(13, 2).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(13, 3).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(13, 4).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(13, 5).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(13, 6).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(13, 7).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(13, 8).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(13, 9).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(13, 10).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(13, 11).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(14, 0).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(14, 1).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(14, 2).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(14, 3).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(14, 4).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(14, 5).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(14, 6).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(14, 7).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(14, 8).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(14, 9).Style.SelectionForeColor = visitorname.ForeColor
        Visitorteam(14, 10).Style.SelectionForeColor = visitorname.ForeColor
        ' With this line, each of the 180 cells has had its four colour properties set, 720
        ' assignments in all.
        Visitorteam(14, 11).Style.SelectionForeColor = visitorname.ForeColor
        ' Fields 154 to 158 are row indexes of the starters, converted from text. Each writes its
        ' label into the empty column 2 of that row. A file with a value outside 0 to 11 is turned
        ' away before the grid is cleared. If two fields name the same row the later label wins: 154 and 155 both
        ' holding "3" leave row 3 marked "SG" and no row marked "PG". Rows not named keep the
        ' empty string.
        Visitorteam(2, CInt(vraw(154))).Value = "PG"
        ' CInt rounds fractional text instead of truncating it, and a value exactly halfway goes
        ' to the even neighbour. "2.5" gives row 2 and "3.5" gives row 4.
        Visitorteam(2, CInt(vraw(155))).Value = "SG"
        ' The row index is the indexer's second argument, (column 2, row n). With the arguments
        ' swapped, the label would go to column n of row 2.
        Visitorteam(2, CInt(vraw(156))).Value = "SF"
        ' Only column 2 changes. A labelled row keeps the colours and other values painted above,
        ' so it differs from an unlabelled row only in that text.
        Visitorteam(2, CInt(vraw(157))).Value = "PF"
        ' With five different indexes such as 0 to 4, rows 0 to 4 get PG, SG, SF, PF and C, and
        ' rows 5 to 11 keep "".
        Visitorteam(2, CInt(vraw(158))).Value = "C"

        ' Set only after the grid is complete.
        visitorname.Visible = True

        ' Enabled only on this path, so the next step opens up only after a load reaches here. A
        ' later failed load does not disable it again.
        A_SAVE.Enabled = True

        ' Skips the label used by the rejection paths; both paths end at Exit Sub.
        GoTo elsetruebranchend

' Target of the cancel, missing-file and wrong-extension paths. It does nothing and falls through
' to Exit Sub.
elsefalsebranch:

' The two labels sit back to back before Exit Sub, so the success path and the rejection paths end
' at the same statement. The GoTo above skips only a label that has no statements.
elsetruebranchend:
        ' No cleanup follows on any path. Work meant for every outcome belongs just above this
        ' line, and work meant only for a successful load belongs above the GoTo.
        Exit Sub
    End Sub
End Class
