Partial Public Class Trader
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads a team file picked by the user into the home-team display. This means the name label
    ''' and accent panel in the team colours, plus a twelve-row grid of player data with one rating
    ''' per player capped at 20 and the five starting positions marked. Nothing changes if the
    ''' dialog is cancelled, the path does not exist, or the file is short or malformed.
    ''' </summary>
    Private Sub B_SELECT_Click(sender As Object, e As EventArgs) Handles B_SELECT.Click

        ' AllText starts empty and grows by one line per read. If the file has no lines it stays
        ' empty, and splitting an empty string on a comma gives a single empty field, which is
        ' what the field check further down then receives.
        Dim AllText As String = ""
        ' OpenFileDialog2 is a member of the form and is reused on every click, so its title, file
        ' name, folder and filter are all assigned afresh here rather than left from an earlier
        ' use.
        OpenFileDialog2.Title = "Please Select a Team"
        ' Clearing FileName means a cancelled dialog leaves an empty path, which File.Exists
        ' rejects, so cancelling does nothing. The result of ShowDialog is not read; the path
        ' check below is what handles a cancel.
        OpenFileDialog2.FileName = ""

        ' The dialog starts in the folder of the last file picked through this button, which is
        ' kept in the application settings.
        OpenFileDialog2.InitialDirectory = My.Settings.TraderBInitialLoad

        ' The filter string pairs a description with a pattern, separated by the pipe character.
        ' With a single pair the dialog lists only this one file type. A user can still type
        ' another name into the file box, which is why the extension is tested again after the
        ' dialog closes.
        OpenFileDialog2.Filter = "PELNORIX Pro Basketball Team Files (.pelnorix) | *.pelnorix"
        ' ShowDialog is modal, so the lines after it run only once the user has closed the dialog,
        ' either by picking a file or by cancelling.
        OpenFileDialog2.ShowDialog()
        ' After a confirmed pick, FileName holds the full path of the chosen file. After a cancel
        ' it keeps the empty string assigned above.
        Dim path As String = OpenFileDialog2.FileName
        ' File.Exists also returns false for a path that names a folder and for a path the process
        ' is not allowed to check. Those cases end the handler just as quietly as a cancel does.
        If System.IO.File.Exists(path) Then
            ' GetExtension returns the text from the last dot onward, dot included. For example,
            ' team.pelnorix gives ".pelnorix", while team.pelnorix.bak gives ".bak" and fails the
            ' test below.
            Dim fileExtension As String = System.IO.Path.GetExtension(path)
            ' This reads FileName again instead of using path, but both hold the same text at this
            ' point. The folder recorded is therefore the one that contains the picked file.
            Dim directoryname As String = System.IO.Path.GetDirectoryName(OpenFileDialog2.FileName)
            ' The folder is remembered as soon as an existing file is picked, before the extension
            ' is tested. The next dialog opens there even if this file is then ignored.
            My.Settings.TraderBInitialLoad = directoryname
            ' The comparison is case-sensitive, so a file whose extension is written in another
            ' case is ignored without any message.
            If fileExtension = ".pelnorix" Then

                ' The reader is opened here, ahead of the second existence test, and is closed
                ' explicitly after the read loop rather than by a Using block. StreamReader takes
                ' the encoding from a byte order mark if there is one and otherwise reads the file
                ' as UTF-8. If another process holds the file locked, opening it throws here and
                ' the handler stops before anything on screen changes.
                Dim readFile As New System.IO.StreamReader(path)
                ' The path already passed File.Exists a few lines earlier. If this test ever
                ' failed, the message would be shown and execution would still continue into the
                ' parsing below with AllText still empty.
                If System.IO.File.Exists(path) = True Then

                    ' ReadLine drops the line break and nothing is put in its place. A file spread
                    ' over several lines still splits into the right fields only if each line ends
                    ' with a comma; otherwise the last field of one line merges with the first
                    ' field of the next.
                    While readFile.Peek <> -1
                        ' Peek returns -1 once no characters remain, so the loop runs once per
                        ' line. For example, the lines "Name,1," and "2,3" join into "Name,1,2,3",
                        ' which splits into four fields. Without the trailing comma on the first
                        ' line they would join into "Name,12,3", which gives three fields, and
                        ' every later index would point one field too early.
                        AllText = AllText & readFile.ReadLine
                    End While
                    ' The label shows the raw joined text exactly as read, before any capping.
                    B_RAWTEXT.Text = AllText
                    ' After this the file is no longer open; every later step works only on
                    ' AllText and hraw.
                    readFile.Close()
                Else
                    ' MsgBox is modal, so parsing resumes only after the user dismisses the
                    ' message.
                    MsgBox("File Does Not Exist")
                End If

                ' home team  ---------------------------------------------------------------------------------------------------------------
                Dim countn As Integer = 0
                ' A short or malformed file leaves the team on screen as it is.
                If Not TeamFieldsValid(AllText.Split(","), 13) Then Exit Sub
                ' The grid is cleared and shown before the file contents are parsed.
                Hometeam.Rows.Clear()
                ' Once Rows.Clear has run, the previous team is gone from the grid. If any
                ' conversion below throws, the grid stays visible with no rows or with only some
                ' of the new ones.
                Hometeam.Visible = True
                ' The whole file is one record addressed by fixed positions: 0 is the name, 13–21
                ' are three RGB colours, 22–153 are twelve 11-field player blocks, 154–158 are
                ' starter rows, and 160–195 are three extra columns per player.
                hraw = AllText.Split(",")
                countn = 0
                For countn = 0 To UBound(hraw)

                Next countn

                ' Split does not trim, so any spaces before the first comma are kept in the
                ' displayed name. For example, "Team A ,..." shows "Team A " with a trailing
                ' space. Fields 1 to 12, between the name and the first colour, are not read
                ' anywhere in this handler.
                homename.Text = hraw(0)

                ' Each RGB field is converted to an Integer and must be 0 to 255, or FromArgb
                ' throws ArgumentException; a non-numeric field throws InvalidCastException. The
                ' grid styling below copies these colours from homename, so homename must be
                ' coloured before the cells are styled.
                homename.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
                ' Fields 16 to 18 set the label background. The grid cells later copy this colour
                ' from homename, both as their normal background and as their selection
                ' background.
                homename.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
                ' Fields 19 to 21 colour only the accent panel, and nothing else in this handler
                ' reads that colour. For example, the fields "0", "128" and "255" give red 0,
                ' green 128 and blue 255.
                haccent.BackColor = Color.FromArgb(hraw(19), hraw(20), hraw(21))
                ' Refresh repaints the panel at once instead of waiting for the next paint cycle,
                ' so the new colour shows while the rest of the file is still being processed.
                haccent.Refresh()
                ' Visible is set after the Refresh above. If the panel was still hidden, that
                ' early repaint had nothing to draw, and the panel first paints in its new colour
                ' when it becomes visible here.
                haccent.Visible = True
                ' hsubA is not declared in this handler, so the value 12 is stored on the form and
                ' stays set after the handler returns. It equals the number of player rows added
                ' below.
                hsubA = 12
                ' This is the same early repaint for the name label. homename is only made visible
                ' at the end of the handler, so if it is still hidden here the repaint shows
                ' nothing until then.
                homename.Refresh()
                ' With user resizing turned off, the rows cannot be dragged away from the height
                ' set through the template below.
                Hometeam.AllowUserToResizeRows = False
                ' With AutoSizeRowsMode set to None, the grid does not grow rows to fit their
                ' text, which would otherwise replace the fixed height set next.
                Hometeam.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
                ' The template height applies only to rows added after it is set, so it must stay
                ' ahead of the Rows.Add calls. With row auto-sizing off and user resizing
                ' disabled, each row keeps the 15-pixel height.
                Hometeam.RowTemplate.Height = 15 'additional processing ---------------------------------------------------
                ' countx steps through the rating fields, one per player block. Its bounds follow
                ' from the first block starting at 22 and each block being 11 fields wide, so
                ' changing either layout figure means changing 31 and 152 as well.
                Dim countx As Integer

                ' Steps of 11 visit indexes 31, 42, 53 and on to 152, which is 31 + 11 × 11, so
                ' the loop touches exactly one field in each player block, and that field lands in
                ' column 10 of its row. The cap must run before the rows are built, because the
                ' row arrays copy whatever the fields hold at that moment. The comparison treats
                ' the field as a number, so "25" is replaced with 20 and "19" is left alone. A
                ' non-numeric field throws InvalidCastException.
                For countx = 31 To 152 Step 11

                    ' The assignment stores the number 20 into a String array, so the field
                    ' becomes the text "20". A field of exactly "20" is left as it is, a field
                    ' such as "20.5" is replaced, and negative numbers pass through unchanged.
                    If hraw(countx) > 20 Then hraw(countx) = 20

                Next countx

                ' Each player takes an 11-field block starting at 22 + 11 × row. The block fills
                ' columns 0, 1 and 3 to 11, and column 2 is left blank for the position label set
                ' at the end. Columns 12 to 14 come from a separate three-field block at 160 + 3 ×
                ' row. Row 0 uses fields 22–32 and 160–162, and row 11 uses 143–153 and 193–195.
                ' The file therefore needs at least 196 fields, and any fields past 195 are ignored.
                Dim row As String() = New String() {hraw(22), hraw(23), "", hraw(24), hraw(25), hraw(26), hraw(27), hraw(28), hraw(29), hraw(30), hraw(31), hraw(32), hraw(160), hraw(161), hraw(162)}
                ' Rows.Add takes a parameter array of Object, and the String array is passed as
                ' that array. Its 15 elements become the values of columns 0 to 14 in order, so a
                ' grid with fewer than 15 columns throws here.
                Hometeam.Rows.Add(row)
                ' Row 1 starts its block at 22 + 11 × 1 = 33, so fields 33 to 43 fill it, with the
                ' capped rating 42 landing in column 10. Its extra columns come from 160 + 3 × 1 =
                ' 163, which is fields 163 to 165.
                row = New String() {hraw(33), hraw(34), "", hraw(35), hraw(36), hraw(37), hraw(38), hraw(39), hraw(40), hraw(41), hraw(42), hraw(43), hraw(163), hraw(164), hraw(165)}
                ' Each pair of lines builds one array and then adds it, so the rows appear in file
                ' order and player n ends up in row n. The position indexes in fields 154 to 158
                ' rely on that order.
                Hometeam.Rows.Add(row)
                ' Row 2 uses fields 44 to 54, with the rating at 53, and its extra columns use 166
                ' to 168.
                row = New String() {hraw(44), hraw(45), "", hraw(46), hraw(47), hraw(48), hraw(49), hraw(50), hraw(51), hraw(52), hraw(53), hraw(54), hraw(166), hraw(167), hraw(168)}
                Hometeam.Rows.Add(row)
                ' Row 3 uses fields 55 to 65, with the rating at 64, and its extra columns use 169
                ' to 171.
                row = New String() {hraw(55), hraw(56), "", hraw(57), hraw(58), hraw(59), hraw(60), hraw(61), hraw(62), hraw(63), hraw(64), hraw(65), hraw(169), hraw(170), hraw(171)}
                Hometeam.Rows.Add(row)
                ' Row 4 uses fields 66 to 76, with the rating at 75, and its extra columns use 172
                ' to 174.
                row = New String() {hraw(66), hraw(67), "", hraw(68), hraw(69), hraw(70), hraw(71), hraw(72), hraw(73), hraw(74), hraw(75), hraw(76), hraw(172), hraw(173), hraw(174)}
                Hometeam.Rows.Add(row)
                ' Row 5 uses fields 77 to 87, with the rating at 86, and its extra columns use 175
                ' to 177.
                row = New String() {hraw(77), hraw(78), "", hraw(79), hraw(80), hraw(81), hraw(82), hraw(83), hraw(84), hraw(85), hraw(86), hraw(87), hraw(175), hraw(176), hraw(177)}
                Hometeam.Rows.Add(row)
                ' Row 6 uses fields 88 to 98, with the rating at 97, and its extra columns use 178
                ' to 180.
                row = New String() {hraw(88), hraw(89), "", hraw(90), hraw(91), hraw(92), hraw(93), hraw(94), hraw(95), hraw(96), hraw(97), hraw(98), hraw(178), hraw(179), hraw(180)}
                Hometeam.Rows.Add(row)
                ' Row 7 uses fields 99 to 109, with the rating at 108, and its extra columns use
                ' 181 to 183.
                row = New String() {hraw(99), hraw(100), "", hraw(101), hraw(102), hraw(103), hraw(104), hraw(105), hraw(106), hraw(107), hraw(108), hraw(109), hraw(181), hraw(182), hraw(183)}
                Hometeam.Rows.Add(row)
                ' Row 8 uses fields 110 to 120, with the rating at 119, and its extra columns use
                ' 184 to 186.
                row = New String() {hraw(110), hraw(111), "", hraw(112), hraw(113), hraw(114), hraw(115), hraw(116), hraw(117), hraw(118), hraw(119), hraw(120), hraw(184), hraw(185), hraw(186)}
                Hometeam.Rows.Add(row)
                ' Row 9 uses fields 121 to 131, with the rating at 130, and its extra columns use
                ' 187 to 189.
                row = New String() {hraw(121), hraw(122), "", hraw(123), hraw(124), hraw(125), hraw(126), hraw(127), hraw(128), hraw(129), hraw(130), hraw(131), hraw(187), hraw(188), hraw(189)}
                Hometeam.Rows.Add(row)
                ' Row 10 uses fields 132 to 142, with the rating at 141, and its extra columns use
                ' 190 to 192.
                row = New String() {hraw(132), hraw(133), "", hraw(134), hraw(135), hraw(136), hraw(137), hraw(138), hraw(139), hraw(140), hraw(141), hraw(142), hraw(190), hraw(191), hraw(192)}
                Hometeam.Rows.Add(row)
                ' The last player block ends at 153, one field before the position indexes start
                ' at 154. Field 159, between those indexes and the extra columns, is read by none
                ' of these arrays and by nothing else in this handler.
                row = New String() {hraw(143), hraw(144), "", hraw(145), hraw(146), hraw(147), hraw(148), hraw(149), hraw(150), hraw(151), hraw(152), hraw(153), hraw(193), hraw(194), hraw(195)}
                ' After this call the grid holds exactly twelve rows, numbered 0 to 11. Those are
                ' the only row indexes the styling below and the position fields may use.
                Hometeam.Rows.Add(row)

                ' The DataGridView indexer takes (column, row). These lines style columns 0 to 14
                ' of rows 0 to 11, which is all 180 cells of the twelve rows added above. The grid
                ' therefore needs at least 15 columns, and this block has to come after the
                ' Rows.Add calls so that the cells exist.
                Hometeam(0, 0).Style.BackColor = homename.BackColor
                ' Style on a single cell returns a style owned by that cell, so each assignment
                ' overrides the grid's default and column styles for that cell alone. A row added
                ' to the grid afterwards would start without these colours.
                Hometeam(1, 0).Style.BackColor = homename.BackColor
                Hometeam(2, 0).Style.BackColor = homename.BackColor
                Hometeam(3, 0).Style.BackColor = homename.BackColor
                Hometeam(4, 0).Style.BackColor = homename.BackColor
                Hometeam(5, 0).Style.BackColor = homename.BackColor
                Hometeam(6, 0).Style.BackColor = homename.BackColor
                Hometeam(7, 0).Style.BackColor = homename.BackColor
                Hometeam(8, 0).Style.BackColor = homename.BackColor
                Hometeam(9, 0).Style.BackColor = homename.BackColor
                Hometeam(10, 0).Style.BackColor = homename.BackColor
                ' Row 1 starts here. This first part of the block works row by row through columns
                ' 0 to 10, eleven cells per row, which covers 11 × 12 = 132 cells.
                Hometeam(0, 1).Style.BackColor = homename.BackColor
                Hometeam(1, 1).Style.BackColor = homename.BackColor
                Hometeam(2, 1).Style.BackColor = homename.BackColor
                Hometeam(3, 1).Style.BackColor = homename.BackColor
                Hometeam(4, 1).Style.BackColor = homename.BackColor
                Hometeam(5, 1).Style.BackColor = homename.BackColor
                Hometeam(6, 1).Style.BackColor = homename.BackColor
                Hometeam(7, 1).Style.BackColor = homename.BackColor
                Hometeam(8, 1).Style.BackColor = homename.BackColor
                Hometeam(9, 1).Style.BackColor = homename.BackColor
                Hometeam(10, 1).Style.BackColor = homename.BackColor
                Hometeam(0, 2).Style.BackColor = homename.BackColor
                Hometeam(1, 2).Style.BackColor = homename.BackColor
                Hometeam(2, 2).Style.BackColor = homename.BackColor
                Hometeam(3, 2).Style.BackColor = homename.BackColor
                Hometeam(4, 2).Style.BackColor = homename.BackColor
                Hometeam(5, 2).Style.BackColor = homename.BackColor
                Hometeam(6, 2).Style.BackColor = homename.BackColor
                Hometeam(7, 2).Style.BackColor = homename.BackColor
                Hometeam(8, 2).Style.BackColor = homename.BackColor
                Hometeam(9, 2).Style.BackColor = homename.BackColor
                Hometeam(10, 2).Style.BackColor = homename.BackColor
                Hometeam(0, 3).Style.BackColor = homename.BackColor
                Hometeam(1, 3).Style.BackColor = homename.BackColor
                Hometeam(2, 3).Style.BackColor = homename.BackColor
                Hometeam(3, 3).Style.BackColor = homename.BackColor
                Hometeam(4, 3).Style.BackColor = homename.BackColor
                Hometeam(5, 3).Style.BackColor = homename.BackColor
                Hometeam(6, 3).Style.BackColor = homename.BackColor
                Hometeam(7, 3).Style.BackColor = homename.BackColor
                Hometeam(8, 3).Style.BackColor = homename.BackColor
                Hometeam(9, 3).Style.BackColor = homename.BackColor
                Hometeam(10, 3).Style.BackColor = homename.BackColor
                Hometeam(0, 4).Style.BackColor = homename.BackColor
                Hometeam(1, 4).Style.BackColor = homename.BackColor
                Hometeam(2, 4).Style.BackColor = homename.BackColor
                Hometeam(3, 4).Style.BackColor = homename.BackColor
                Hometeam(4, 4).Style.BackColor = homename.BackColor
                Hometeam(5, 4).Style.BackColor = homename.BackColor
                Hometeam(6, 4).Style.BackColor = homename.BackColor
                Hometeam(7, 4).Style.BackColor = homename.BackColor
                Hometeam(8, 4).Style.BackColor = homename.BackColor
                Hometeam(9, 4).Style.BackColor = homename.BackColor
                Hometeam(10, 4).Style.BackColor = homename.BackColor
                Hometeam(0, 5).Style.BackColor = homename.BackColor
                Hometeam(1, 5).Style.BackColor = homename.BackColor
                Hometeam(2, 5).Style.BackColor = homename.BackColor
                Hometeam(3, 5).Style.BackColor = homename.BackColor
                Hometeam(4, 5).Style.BackColor = homename.BackColor
                Hometeam(5, 5).Style.BackColor = homename.BackColor
                Hometeam(6, 5).Style.BackColor = homename.BackColor
                Hometeam(7, 5).Style.BackColor = homename.BackColor
                Hometeam(8, 5).Style.BackColor = homename.BackColor
                Hometeam(9, 5).Style.BackColor = homename.BackColor
                Hometeam(10, 5).Style.BackColor = homename.BackColor
                Hometeam(0, 6).Style.BackColor = homename.BackColor
                Hometeam(1, 6).Style.BackColor = homename.BackColor
                Hometeam(2, 6).Style.BackColor = homename.BackColor
                Hometeam(3, 6).Style.BackColor = homename.BackColor
                Hometeam(4, 6).Style.BackColor = homename.BackColor
                Hometeam(5, 6).Style.BackColor = homename.BackColor
                Hometeam(6, 6).Style.BackColor = homename.BackColor
                Hometeam(7, 6).Style.BackColor = homename.BackColor
                Hometeam(8, 6).Style.BackColor = homename.BackColor
                Hometeam(9, 6).Style.BackColor = homename.BackColor
                Hometeam(10, 6).Style.BackColor = homename.BackColor
                Hometeam(0, 7).Style.BackColor = homename.BackColor
                Hometeam(1, 7).Style.BackColor = homename.BackColor
                Hometeam(2, 7).Style.BackColor = homename.BackColor
                Hometeam(3, 7).Style.BackColor = homename.BackColor
                Hometeam(4, 7).Style.BackColor = homename.BackColor
                Hometeam(5, 7).Style.BackColor = homename.BackColor
                Hometeam(6, 7).Style.BackColor = homename.BackColor
                Hometeam(7, 7).Style.BackColor = homename.BackColor
                Hometeam(8, 7).Style.BackColor = homename.BackColor
                Hometeam(9, 7).Style.BackColor = homename.BackColor
                Hometeam(10, 7).Style.BackColor = homename.BackColor
                Hometeam(0, 8).Style.BackColor = homename.BackColor
                Hometeam(1, 8).Style.BackColor = homename.BackColor
                Hometeam(2, 8).Style.BackColor = homename.BackColor
                Hometeam(3, 8).Style.BackColor = homename.BackColor
                Hometeam(4, 8).Style.BackColor = homename.BackColor
                Hometeam(5, 8).Style.BackColor = homename.BackColor
                Hometeam(6, 8).Style.BackColor = homename.BackColor
                Hometeam(7, 8).Style.BackColor = homename.BackColor
                Hometeam(8, 8).Style.BackColor = homename.BackColor
                Hometeam(9, 8).Style.BackColor = homename.BackColor
                Hometeam(10, 8).Style.BackColor = homename.BackColor
                Hometeam(0, 9).Style.BackColor = homename.BackColor
                Hometeam(1, 9).Style.BackColor = homename.BackColor
                Hometeam(2, 9).Style.BackColor = homename.BackColor
                Hometeam(3, 9).Style.BackColor = homename.BackColor
                Hometeam(4, 9).Style.BackColor = homename.BackColor
                Hometeam(5, 9).Style.BackColor = homename.BackColor
                Hometeam(6, 9).Style.BackColor = homename.BackColor
                Hometeam(7, 9).Style.BackColor = homename.BackColor
                Hometeam(8, 9).Style.BackColor = homename.BackColor
                Hometeam(9, 9).Style.BackColor = homename.BackColor
                Hometeam(10, 9).Style.BackColor = homename.BackColor
                Hometeam(0, 10).Style.BackColor = homename.BackColor
                Hometeam(1, 10).Style.BackColor = homename.BackColor
                Hometeam(2, 10).Style.BackColor = homename.BackColor
                Hometeam(3, 10).Style.BackColor = homename.BackColor
                Hometeam(4, 10).Style.BackColor = homename.BackColor
                Hometeam(5, 10).Style.BackColor = homename.BackColor
                Hometeam(6, 10).Style.BackColor = homename.BackColor
                Hometeam(7, 10).Style.BackColor = homename.BackColor
                Hometeam(8, 10).Style.BackColor = homename.BackColor
                Hometeam(9, 10).Style.BackColor = homename.BackColor
                Hometeam(10, 10).Style.BackColor = homename.BackColor
                Hometeam(0, 11).Style.BackColor = homename.BackColor
                Hometeam(1, 11).Style.BackColor = homename.BackColor
                Hometeam(1, 11).Style.BackColor = homename.BackColor
                Hometeam(2, 11).Style.BackColor = homename.BackColor
                Hometeam(3, 11).Style.BackColor = homename.BackColor
                Hometeam(4, 11).Style.BackColor = homename.BackColor
                Hometeam(5, 11).Style.BackColor = homename.BackColor
                Hometeam(6, 11).Style.BackColor = homename.BackColor
                Hometeam(7, 11).Style.BackColor = homename.BackColor
                Hometeam(8, 11).Style.BackColor = homename.BackColor
                Hometeam(9, 11).Style.BackColor = homename.BackColor
                Hometeam(10, 11).Style.BackColor = homename.BackColor
                ' From here the order switches to column by column. Columns 11 to 14 are each
                ' styled down all twelve rows, 4 × 12 = 48 cells, which together with the 132
                ' above makes the 180. Column 11 holds the last field of each player block.
                Hometeam(11, 0).Style.BackColor = homename.BackColor
                Hometeam(11, 1).Style.BackColor = homename.BackColor
                Hometeam(11, 2).Style.BackColor = homename.BackColor
                Hometeam(11, 3).Style.BackColor = homename.BackColor
                Hometeam(11, 4).Style.BackColor = homename.BackColor
                Hometeam(11, 5).Style.BackColor = homename.BackColor
                Hometeam(11, 6).Style.BackColor = homename.BackColor
                Hometeam(11, 7).Style.BackColor = homename.BackColor
                Hometeam(11, 8).Style.BackColor = homename.BackColor
                Hometeam(11, 9).Style.BackColor = homename.BackColor
                Hometeam(11, 10).Style.BackColor = homename.BackColor
                Hometeam(11, 11).Style.BackColor = homename.BackColor
                ' Columns 12 to 14 are the cells filled from the three-field blocks at 160 + 3 ×
                ' row. For example, row 0 shows fields 160, 161 and 162 in these columns.
                Hometeam(12, 0).Style.BackColor = homename.BackColor
                Hometeam(12, 1).Style.BackColor = homename.BackColor
                Hometeam(12, 2).Style.BackColor = homename.BackColor
                Hometeam(12, 3).Style.BackColor = homename.BackColor
                Hometeam(12, 4).Style.BackColor = homename.BackColor
                Hometeam(12, 5).Style.BackColor = homename.BackColor
                Hometeam(12, 6).Style.BackColor = homename.BackColor
                Hometeam(12, 7).Style.BackColor = homename.BackColor
                Hometeam(12, 8).Style.BackColor = homename.BackColor
                Hometeam(12, 9).Style.BackColor = homename.BackColor
                Hometeam(12, 10).Style.BackColor = homename.BackColor
                Hometeam(12, 11).Style.BackColor = homename.BackColor
                Hometeam(13, 0).Style.BackColor = homename.BackColor
                Hometeam(13, 1).Style.BackColor = homename.BackColor
                Hometeam(13, 2).Style.BackColor = homename.BackColor
                Hometeam(13, 3).Style.BackColor = homename.BackColor
                Hometeam(13, 4).Style.BackColor = homename.BackColor
                Hometeam(13, 5).Style.BackColor = homename.BackColor
                Hometeam(13, 6).Style.BackColor = homename.BackColor
                Hometeam(13, 7).Style.BackColor = homename.BackColor
                Hometeam(13, 8).Style.BackColor = homename.BackColor
                Hometeam(13, 9).Style.BackColor = homename.BackColor
                Hometeam(13, 10).Style.BackColor = homename.BackColor
                Hometeam(13, 11).Style.BackColor = homename.BackColor
                Hometeam(14, 0).Style.BackColor = homename.BackColor
                Hometeam(14, 1).Style.BackColor = homename.BackColor
                Hometeam(14, 2).Style.BackColor = homename.BackColor
                Hometeam(14, 3).Style.BackColor = homename.BackColor
                Hometeam(14, 4).Style.BackColor = homename.BackColor
                Hometeam(14, 5).Style.BackColor = homename.BackColor
                Hometeam(14, 6).Style.BackColor = homename.BackColor
                Hometeam(14, 7).Style.BackColor = homename.BackColor
                Hometeam(14, 8).Style.BackColor = homename.BackColor
                Hometeam(14, 9).Style.BackColor = homename.BackColor
                Hometeam(14, 10).Style.BackColor = homename.BackColor
                Hometeam(14, 11).Style.BackColor = homename.BackColor
                ' The foreground colour from fields 13–15 is applied to the same 180 cells as the
                ' background above.
                Hometeam(0, 0).Style.ForeColor = homename.ForeColor
                ' homename.ForeColor is read again on every line, but nothing between these lines
                ' changes the label, so every cell receives the same colour.
                Hometeam(1, 0).Style.ForeColor = homename.ForeColor
                Hometeam(2, 0).Style.ForeColor = homename.ForeColor
                Hometeam(3, 0).Style.ForeColor = homename.ForeColor
                Hometeam(4, 0).Style.ForeColor = homename.ForeColor
                Hometeam(5, 0).Style.ForeColor = homename.ForeColor
                Hometeam(6, 0).Style.ForeColor = homename.ForeColor
                Hometeam(7, 0).Style.ForeColor = homename.ForeColor
                Hometeam(8, 0).Style.ForeColor = homename.ForeColor
                Hometeam(9, 0).Style.ForeColor = homename.ForeColor
                Hometeam(10, 0).Style.ForeColor = homename.ForeColor
                Hometeam(0, 1).Style.ForeColor = homename.ForeColor
                Hometeam(1, 1).Style.ForeColor = homename.ForeColor
                Hometeam(2, 1).Style.ForeColor = homename.ForeColor
                Hometeam(3, 1).Style.ForeColor = homename.ForeColor
                Hometeam(4, 1).Style.ForeColor = homename.ForeColor
                Hometeam(5, 1).Style.ForeColor = homename.ForeColor
                Hometeam(6, 1).Style.ForeColor = homename.ForeColor
                Hometeam(7, 1).Style.ForeColor = homename.ForeColor
                Hometeam(8, 1).Style.ForeColor = homename.ForeColor
                Hometeam(9, 1).Style.ForeColor = homename.ForeColor
                Hometeam(10, 1).Style.ForeColor = homename.ForeColor
                Hometeam(0, 2).Style.ForeColor = homename.ForeColor
                Hometeam(1, 2).Style.ForeColor = homename.ForeColor
                Hometeam(2, 2).Style.ForeColor = homename.ForeColor
                Hometeam(3, 2).Style.ForeColor = homename.ForeColor
                Hometeam(4, 2).Style.ForeColor = homename.ForeColor
                Hometeam(5, 2).Style.ForeColor = homename.ForeColor
                Hometeam(6, 2).Style.ForeColor = homename.ForeColor
                Hometeam(7, 2).Style.ForeColor = homename.ForeColor
                Hometeam(8, 2).Style.ForeColor = homename.ForeColor
                Hometeam(9, 2).Style.ForeColor = homename.ForeColor
                Hometeam(10, 2).Style.ForeColor = homename.ForeColor
                Hometeam(0, 3).Style.ForeColor = homename.ForeColor
                Hometeam(1, 3).Style.ForeColor = homename.ForeColor
                Hometeam(2, 3).Style.ForeColor = homename.ForeColor
                Hometeam(3, 3).Style.ForeColor = homename.ForeColor
                Hometeam(4, 3).Style.ForeColor = homename.ForeColor
                Hometeam(5, 3).Style.ForeColor = homename.ForeColor
                Hometeam(6, 3).Style.ForeColor = homename.ForeColor
                Hometeam(7, 3).Style.ForeColor = homename.ForeColor
                Hometeam(8, 3).Style.ForeColor = homename.ForeColor
                Hometeam(9, 3).Style.ForeColor = homename.ForeColor
                Hometeam(10, 3).Style.ForeColor = homename.ForeColor
                Hometeam(0, 4).Style.ForeColor = homename.ForeColor
                Hometeam(1, 4).Style.ForeColor = homename.ForeColor
                Hometeam(2, 4).Style.ForeColor = homename.ForeColor
                Hometeam(3, 4).Style.ForeColor = homename.ForeColor
                Hometeam(4, 4).Style.ForeColor = homename.ForeColor
                Hometeam(5, 4).Style.ForeColor = homename.ForeColor
                Hometeam(6, 4).Style.ForeColor = homename.ForeColor
                Hometeam(7, 4).Style.ForeColor = homename.ForeColor
                Hometeam(8, 4).Style.ForeColor = homename.ForeColor
                Hometeam(9, 4).Style.ForeColor = homename.ForeColor
                Hometeam(10, 4).Style.ForeColor = homename.ForeColor
                Hometeam(0, 5).Style.ForeColor = homename.ForeColor
                Hometeam(1, 5).Style.ForeColor = homename.ForeColor
                Hometeam(2, 5).Style.ForeColor = homename.ForeColor
                Hometeam(3, 5).Style.ForeColor = homename.ForeColor
                Hometeam(4, 5).Style.ForeColor = homename.ForeColor
                Hometeam(5, 5).Style.ForeColor = homename.ForeColor
                Hometeam(6, 5).Style.ForeColor = homename.ForeColor
                Hometeam(7, 5).Style.ForeColor = homename.ForeColor
                Hometeam(8, 5).Style.ForeColor = homename.ForeColor
                Hometeam(9, 5).Style.ForeColor = homename.ForeColor
                Hometeam(10, 5).Style.ForeColor = homename.ForeColor
                Hometeam(0, 6).Style.ForeColor = homename.ForeColor
                Hometeam(1, 6).Style.ForeColor = homename.ForeColor
                Hometeam(2, 6).Style.ForeColor = homename.ForeColor
                Hometeam(3, 6).Style.ForeColor = homename.ForeColor
                Hometeam(4, 6).Style.ForeColor = homename.ForeColor
                Hometeam(5, 6).Style.ForeColor = homename.ForeColor
                Hometeam(6, 6).Style.ForeColor = homename.ForeColor
                Hometeam(7, 6).Style.ForeColor = homename.ForeColor
                Hometeam(8, 6).Style.ForeColor = homename.ForeColor
                Hometeam(9, 6).Style.ForeColor = homename.ForeColor
                Hometeam(10, 6).Style.ForeColor = homename.ForeColor
                Hometeam(0, 7).Style.ForeColor = homename.ForeColor
                Hometeam(1, 7).Style.ForeColor = homename.ForeColor
                Hometeam(2, 7).Style.ForeColor = homename.ForeColor
                Hometeam(3, 7).Style.ForeColor = homename.ForeColor
                Hometeam(4, 7).Style.ForeColor = homename.ForeColor
                Hometeam(5, 7).Style.ForeColor = homename.ForeColor
                Hometeam(6, 7).Style.ForeColor = homename.ForeColor
                Hometeam(7, 7).Style.ForeColor = homename.ForeColor
                Hometeam(8, 7).Style.ForeColor = homename.ForeColor
                Hometeam(9, 7).Style.ForeColor = homename.ForeColor
                Hometeam(10, 7).Style.ForeColor = homename.ForeColor
                Hometeam(0, 8).Style.ForeColor = homename.ForeColor
                Hometeam(1, 8).Style.ForeColor = homename.ForeColor
                Hometeam(2, 8).Style.ForeColor = homename.ForeColor
                Hometeam(3, 8).Style.ForeColor = homename.ForeColor
                Hometeam(4, 8).Style.ForeColor = homename.ForeColor
                Hometeam(5, 8).Style.ForeColor = homename.ForeColor
                Hometeam(6, 8).Style.ForeColor = homename.ForeColor
                Hometeam(7, 8).Style.ForeColor = homename.ForeColor
                Hometeam(8, 8).Style.ForeColor = homename.ForeColor
                Hometeam(9, 8).Style.ForeColor = homename.ForeColor
                Hometeam(10, 8).Style.ForeColor = homename.ForeColor
                Hometeam(0, 9).Style.ForeColor = homename.ForeColor
                Hometeam(1, 9).Style.ForeColor = homename.ForeColor
                Hometeam(2, 9).Style.ForeColor = homename.ForeColor
                Hometeam(3, 9).Style.ForeColor = homename.ForeColor
                Hometeam(4, 9).Style.ForeColor = homename.ForeColor
                Hometeam(5, 9).Style.ForeColor = homename.ForeColor
                Hometeam(6, 9).Style.ForeColor = homename.ForeColor
                Hometeam(7, 9).Style.ForeColor = homename.ForeColor
                Hometeam(8, 9).Style.ForeColor = homename.ForeColor
                Hometeam(9, 9).Style.ForeColor = homename.ForeColor
                Hometeam(10, 9).Style.ForeColor = homename.ForeColor
                Hometeam(0, 10).Style.ForeColor = homename.ForeColor
                Hometeam(1, 10).Style.ForeColor = homename.ForeColor
                Hometeam(2, 10).Style.ForeColor = homename.ForeColor
                Hometeam(3, 10).Style.ForeColor = homename.ForeColor
                Hometeam(4, 10).Style.ForeColor = homename.ForeColor
                Hometeam(5, 10).Style.ForeColor = homename.ForeColor
                Hometeam(6, 10).Style.ForeColor = homename.ForeColor
                Hometeam(7, 10).Style.ForeColor = homename.ForeColor
                Hometeam(8, 10).Style.ForeColor = homename.ForeColor
                Hometeam(9, 10).Style.ForeColor = homename.ForeColor
                Hometeam(10, 10).Style.ForeColor = homename.ForeColor
                Hometeam(0, 11).Style.ForeColor = homename.ForeColor
                Hometeam(1, 11).Style.ForeColor = homename.ForeColor
                Hometeam(2, 11).Style.ForeColor = homename.ForeColor
                Hometeam(3, 11).Style.ForeColor = homename.ForeColor
                Hometeam(4, 11).Style.ForeColor = homename.ForeColor
                Hometeam(5, 11).Style.ForeColor = homename.ForeColor
                Hometeam(6, 11).Style.ForeColor = homename.ForeColor
                Hometeam(7, 11).Style.ForeColor = homename.ForeColor
                Hometeam(8, 11).Style.ForeColor = homename.ForeColor
                Hometeam(9, 11).Style.ForeColor = homename.ForeColor
                Hometeam(10, 11).Style.ForeColor = homename.ForeColor
                ' As in the background block, the first eleven columns were handled row by row
                ' above, and columns 11 to 14 now follow column by column down all twelve rows.
                Hometeam(11, 0).Style.ForeColor = homename.ForeColor
                Hometeam(11, 1).Style.ForeColor = homename.ForeColor
                Hometeam(11, 2).Style.ForeColor = homename.ForeColor
                Hometeam(11, 3).Style.ForeColor = homename.ForeColor
                Hometeam(11, 4).Style.ForeColor = homename.ForeColor
                Hometeam(11, 5).Style.ForeColor = homename.ForeColor
                Hometeam(11, 6).Style.ForeColor = homename.ForeColor
                Hometeam(11, 7).Style.ForeColor = homename.ForeColor
                Hometeam(11, 8).Style.ForeColor = homename.ForeColor
                Hometeam(11, 9).Style.ForeColor = homename.ForeColor
                Hometeam(11, 10).Style.ForeColor = homename.ForeColor
                Hometeam(11, 11).Style.ForeColor = homename.ForeColor
                Hometeam(12, 0).Style.ForeColor = homename.ForeColor
                Hometeam(12, 1).Style.ForeColor = homename.ForeColor
                Hometeam(12, 2).Style.ForeColor = homename.ForeColor
                Hometeam(12, 3).Style.ForeColor = homename.ForeColor
                Hometeam(12, 4).Style.ForeColor = homename.ForeColor
                Hometeam(12, 5).Style.ForeColor = homename.ForeColor
                Hometeam(12, 6).Style.ForeColor = homename.ForeColor
                Hometeam(12, 7).Style.ForeColor = homename.ForeColor
                Hometeam(12, 8).Style.ForeColor = homename.ForeColor
                Hometeam(12, 9).Style.ForeColor = homename.ForeColor
                Hometeam(12, 10).Style.ForeColor = homename.ForeColor
                Hometeam(12, 11).Style.ForeColor = homename.ForeColor
                Hometeam(13, 0).Style.ForeColor = homename.ForeColor
                Hometeam(13, 1).Style.ForeColor = homename.ForeColor
                Hometeam(13, 2).Style.ForeColor = homename.ForeColor
                Hometeam(13, 3).Style.ForeColor = homename.ForeColor
                Hometeam(13, 4).Style.ForeColor = homename.ForeColor
                Hometeam(13, 5).Style.ForeColor = homename.ForeColor
                Hometeam(13, 6).Style.ForeColor = homename.ForeColor
                Hometeam(13, 7).Style.ForeColor = homename.ForeColor
                Hometeam(13, 8).Style.ForeColor = homename.ForeColor
                Hometeam(13, 9).Style.ForeColor = homename.ForeColor
                Hometeam(13, 10).Style.ForeColor = homename.ForeColor
                Hometeam(13, 11).Style.ForeColor = homename.ForeColor
                Hometeam(14, 0).Style.ForeColor = homename.ForeColor
                Hometeam(14, 1).Style.ForeColor = homename.ForeColor
                Hometeam(14, 2).Style.ForeColor = homename.ForeColor
                Hometeam(14, 3).Style.ForeColor = homename.ForeColor
                Hometeam(14, 4).Style.ForeColor = homename.ForeColor
                Hometeam(14, 5).Style.ForeColor = homename.ForeColor
                Hometeam(14, 6).Style.ForeColor = homename.ForeColor
                Hometeam(14, 7).Style.ForeColor = homename.ForeColor
                Hometeam(14, 8).Style.ForeColor = homename.ForeColor
                Hometeam(14, 9).Style.ForeColor = homename.ForeColor
                Hometeam(14, 10).Style.ForeColor = homename.ForeColor
                Hometeam(14, 11).Style.ForeColor = homename.ForeColor
                ' Selection colours are set equal to the normal colours, so a selected cell looks
                ' the same as an unselected one and keeps the team colours.
                Hometeam(0, 0).Style.SelectionBackColor = homename.BackColor
                ' Without these assignments, the grid would paint a selected cell in its default
                ' selection colours, so the selected cell would stand out from the team colours.
                Hometeam(1, 0).Style.SelectionBackColor = homename.BackColor
                Hometeam(2, 0).Style.SelectionBackColor = homename.BackColor
                Hometeam(3, 0).Style.SelectionBackColor = homename.BackColor
                Hometeam(4, 0).Style.SelectionBackColor = homename.BackColor
                Hometeam(5, 0).Style.SelectionBackColor = homename.BackColor
                Hometeam(6, 0).Style.SelectionBackColor = homename.BackColor
                Hometeam(7, 0).Style.SelectionBackColor = homename.BackColor
                Hometeam(8, 0).Style.SelectionBackColor = homename.BackColor
                Hometeam(9, 0).Style.SelectionBackColor = homename.BackColor
                Hometeam(10, 0).Style.SelectionBackColor = homename.BackColor
                Hometeam(0, 1).Style.SelectionBackColor = homename.BackColor
                Hometeam(1, 1).Style.SelectionBackColor = homename.BackColor
                Hometeam(2, 1).Style.SelectionBackColor = homename.BackColor
                Hometeam(3, 1).Style.SelectionBackColor = homename.BackColor
                Hometeam(4, 1).Style.SelectionBackColor = homename.BackColor
                Hometeam(5, 1).Style.SelectionBackColor = homename.BackColor
                Hometeam(6, 1).Style.SelectionBackColor = homename.BackColor
                Hometeam(7, 1).Style.SelectionBackColor = homename.BackColor
                Hometeam(8, 1).Style.SelectionBackColor = homename.BackColor
                Hometeam(9, 1).Style.SelectionBackColor = homename.BackColor
                Hometeam(10, 1).Style.SelectionBackColor = homename.BackColor
                Hometeam(0, 2).Style.SelectionBackColor = homename.BackColor
                Hometeam(1, 2).Style.SelectionBackColor = homename.BackColor
                Hometeam(2, 2).Style.SelectionBackColor = homename.BackColor
                Hometeam(3, 2).Style.SelectionBackColor = homename.BackColor
                Hometeam(4, 2).Style.SelectionBackColor = homename.BackColor
                Hometeam(5, 2).Style.SelectionBackColor = homename.BackColor
                Hometeam(6, 2).Style.SelectionBackColor = homename.BackColor
                Hometeam(7, 2).Style.SelectionBackColor = homename.BackColor
                Hometeam(8, 2).Style.SelectionBackColor = homename.BackColor
                Hometeam(9, 2).Style.SelectionBackColor = homename.BackColor
                Hometeam(10, 2).Style.SelectionBackColor = homename.BackColor
                Hometeam(0, 3).Style.SelectionBackColor = homename.BackColor
                Hometeam(1, 3).Style.SelectionBackColor = homename.BackColor
                Hometeam(2, 3).Style.SelectionBackColor = homename.BackColor
                Hometeam(3, 3).Style.SelectionBackColor = homename.BackColor
                Hometeam(4, 3).Style.SelectionBackColor = homename.BackColor
                Hometeam(5, 3).Style.SelectionBackColor = homename.BackColor
                Hometeam(6, 3).Style.SelectionBackColor = homename.BackColor
                Hometeam(7, 3).Style.SelectionBackColor = homename.BackColor
                Hometeam(8, 3).Style.SelectionBackColor = homename.BackColor
                Hometeam(9, 3).Style.SelectionBackColor = homename.BackColor
                Hometeam(10, 3).Style.SelectionBackColor = homename.BackColor
                Hometeam(0, 4).Style.SelectionBackColor = homename.BackColor
                Hometeam(1, 4).Style.SelectionBackColor = homename.BackColor
                Hometeam(2, 4).Style.SelectionBackColor = homename.BackColor
                Hometeam(3, 4).Style.SelectionBackColor = homename.BackColor
                Hometeam(4, 4).Style.SelectionBackColor = homename.BackColor
                Hometeam(5, 4).Style.SelectionBackColor = homename.BackColor
                Hometeam(6, 4).Style.SelectionBackColor = homename.BackColor
                Hometeam(7, 4).Style.SelectionBackColor = homename.BackColor
                Hometeam(8, 4).Style.SelectionBackColor = homename.BackColor
                Hometeam(9, 4).Style.SelectionBackColor = homename.BackColor
                Hometeam(10, 4).Style.SelectionBackColor = homename.BackColor
                Hometeam(0, 5).Style.SelectionBackColor = homename.BackColor
                Hometeam(1, 5).Style.SelectionBackColor = homename.BackColor
                Hometeam(2, 5).Style.SelectionBackColor = homename.BackColor
                Hometeam(3, 5).Style.SelectionBackColor = homename.BackColor
                Hometeam(4, 5).Style.SelectionBackColor = homename.BackColor
                Hometeam(5, 5).Style.SelectionBackColor = homename.BackColor
                Hometeam(6, 5).Style.SelectionBackColor = homename.BackColor
                Hometeam(7, 5).Style.SelectionBackColor = homename.BackColor
                Hometeam(8, 5).Style.SelectionBackColor = homename.BackColor
                Hometeam(9, 5).Style.SelectionBackColor = homename.BackColor
                Hometeam(10, 5).Style.SelectionBackColor = homename.BackColor
                Hometeam(0, 6).Style.SelectionBackColor = homename.BackColor
                Hometeam(1, 6).Style.SelectionBackColor = homename.BackColor
                Hometeam(2, 6).Style.SelectionBackColor = homename.BackColor
                Hometeam(3, 6).Style.SelectionBackColor = homename.BackColor
                Hometeam(4, 6).Style.SelectionBackColor = homename.BackColor
                Hometeam(5, 6).Style.SelectionBackColor = homename.BackColor
                Hometeam(6, 6).Style.SelectionBackColor = homename.BackColor
                Hometeam(7, 6).Style.SelectionBackColor = homename.BackColor
                Hometeam(8, 6).Style.SelectionBackColor = homename.BackColor
                Hometeam(9, 6).Style.SelectionBackColor = homename.BackColor
                Hometeam(10, 6).Style.SelectionBackColor = homename.BackColor
                Hometeam(0, 7).Style.SelectionBackColor = homename.BackColor
                Hometeam(1, 7).Style.SelectionBackColor = homename.BackColor
                Hometeam(2, 7).Style.SelectionBackColor = homename.BackColor
                Hometeam(3, 7).Style.SelectionBackColor = homename.BackColor
                Hometeam(4, 7).Style.SelectionBackColor = homename.BackColor
                Hometeam(5, 7).Style.SelectionBackColor = homename.BackColor
                Hometeam(6, 7).Style.SelectionBackColor = homename.BackColor
                Hometeam(7, 7).Style.SelectionBackColor = homename.BackColor
                Hometeam(8, 7).Style.SelectionBackColor = homename.BackColor
                Hometeam(9, 7).Style.SelectionBackColor = homename.BackColor
                Hometeam(10, 7).Style.SelectionBackColor = homename.BackColor
                Hometeam(0, 8).Style.SelectionBackColor = homename.BackColor
                Hometeam(1, 8).Style.SelectionBackColor = homename.BackColor
                Hometeam(2, 8).Style.SelectionBackColor = homename.BackColor
                Hometeam(3, 8).Style.SelectionBackColor = homename.BackColor
                Hometeam(4, 8).Style.SelectionBackColor = homename.BackColor
                Hometeam(5, 8).Style.SelectionBackColor = homename.BackColor
                Hometeam(6, 8).Style.SelectionBackColor = homename.BackColor
                Hometeam(7, 8).Style.SelectionBackColor = homename.BackColor
                Hometeam(8, 8).Style.SelectionBackColor = homename.BackColor
                Hometeam(9, 8).Style.SelectionBackColor = homename.BackColor
                Hometeam(10, 8).Style.SelectionBackColor = homename.BackColor
                Hometeam(0, 9).Style.SelectionBackColor = homename.BackColor
                Hometeam(1, 9).Style.SelectionBackColor = homename.BackColor
                Hometeam(2, 9).Style.SelectionBackColor = homename.BackColor
                Hometeam(3, 9).Style.SelectionBackColor = homename.BackColor
                Hometeam(4, 9).Style.SelectionBackColor = homename.BackColor
                Hometeam(5, 9).Style.SelectionBackColor = homename.BackColor
                Hometeam(6, 9).Style.SelectionBackColor = homename.BackColor
                Hometeam(7, 9).Style.SelectionBackColor = homename.BackColor
                Hometeam(8, 9).Style.SelectionBackColor = homename.BackColor
                Hometeam(9, 9).Style.SelectionBackColor = homename.BackColor
                Hometeam(10, 9).Style.SelectionBackColor = homename.BackColor
                Hometeam(0, 10).Style.SelectionBackColor = homename.BackColor
                Hometeam(1, 10).Style.SelectionBackColor = homename.BackColor
                Hometeam(2, 10).Style.SelectionBackColor = homename.BackColor
                Hometeam(3, 10).Style.SelectionBackColor = homename.BackColor
                Hometeam(4, 10).Style.SelectionBackColor = homename.BackColor
                Hometeam(5, 10).Style.SelectionBackColor = homename.BackColor
                Hometeam(6, 10).Style.SelectionBackColor = homename.BackColor
                Hometeam(7, 10).Style.SelectionBackColor = homename.BackColor
                Hometeam(8, 10).Style.SelectionBackColor = homename.BackColor
                Hometeam(9, 10).Style.SelectionBackColor = homename.BackColor
                Hometeam(10, 10).Style.SelectionBackColor = homename.BackColor
                Hometeam(0, 11).Style.SelectionBackColor = homename.BackColor
                Hometeam(1, 11).Style.SelectionBackColor = homename.BackColor
                Hometeam(2, 11).Style.SelectionBackColor = homename.BackColor
                Hometeam(3, 11).Style.SelectionBackColor = homename.BackColor
                Hometeam(4, 11).Style.SelectionBackColor = homename.BackColor
                Hometeam(5, 11).Style.SelectionBackColor = homename.BackColor
                Hometeam(6, 11).Style.SelectionBackColor = homename.BackColor
                Hometeam(7, 11).Style.SelectionBackColor = homename.BackColor
                Hometeam(8, 11).Style.SelectionBackColor = homename.BackColor
                Hometeam(9, 11).Style.SelectionBackColor = homename.BackColor
                Hometeam(10, 11).Style.SelectionBackColor = homename.BackColor
                Hometeam(11, 0).Style.SelectionBackColor = homename.BackColor
                Hometeam(11, 1).Style.SelectionBackColor = homename.BackColor
                Hometeam(11, 2).Style.SelectionBackColor = homename.BackColor
                Hometeam(11, 3).Style.SelectionBackColor = homename.BackColor
                Hometeam(11, 4).Style.SelectionBackColor = homename.BackColor
                Hometeam(11, 5).Style.SelectionBackColor = homename.BackColor
                Hometeam(11, 6).Style.SelectionBackColor = homename.BackColor
                Hometeam(11, 7).Style.SelectionBackColor = homename.BackColor
                Hometeam(11, 8).Style.SelectionBackColor = homename.BackColor
                Hometeam(11, 9).Style.SelectionBackColor = homename.BackColor
                Hometeam(11, 10).Style.SelectionBackColor = homename.BackColor
                Hometeam(11, 11).Style.SelectionBackColor = homename.BackColor
                Hometeam(12, 0).Style.SelectionBackColor = homename.BackColor
                Hometeam(12, 1).Style.SelectionBackColor = homename.BackColor
                Hometeam(12, 2).Style.SelectionBackColor = homename.BackColor
                Hometeam(12, 3).Style.SelectionBackColor = homename.BackColor
                Hometeam(12, 4).Style.SelectionBackColor = homename.BackColor
                Hometeam(12, 5).Style.SelectionBackColor = homename.BackColor
                Hometeam(12, 6).Style.SelectionBackColor = homename.BackColor
                Hometeam(12, 7).Style.SelectionBackColor = homename.BackColor
                Hometeam(12, 8).Style.SelectionBackColor = homename.BackColor
                Hometeam(12, 9).Style.SelectionBackColor = homename.BackColor
                Hometeam(12, 10).Style.SelectionBackColor = homename.BackColor
                Hometeam(12, 11).Style.SelectionBackColor = homename.BackColor
                Hometeam(13, 0).Style.SelectionBackColor = homename.BackColor
                Hometeam(13, 1).Style.SelectionBackColor = homename.BackColor
                Hometeam(13, 2).Style.SelectionBackColor = homename.BackColor
                Hometeam(13, 3).Style.SelectionBackColor = homename.BackColor
                Hometeam(13, 4).Style.SelectionBackColor = homename.BackColor
                Hometeam(13, 5).Style.SelectionBackColor = homename.BackColor
                Hometeam(13, 6).Style.SelectionBackColor = homename.BackColor
                Hometeam(13, 7).Style.SelectionBackColor = homename.BackColor
                Hometeam(13, 8).Style.SelectionBackColor = homename.BackColor
                Hometeam(13, 9).Style.SelectionBackColor = homename.BackColor
                Hometeam(13, 10).Style.SelectionBackColor = homename.BackColor
                Hometeam(13, 11).Style.SelectionBackColor = homename.BackColor
                Hometeam(14, 0).Style.SelectionBackColor = homename.BackColor
                Hometeam(14, 1).Style.SelectionBackColor = homename.BackColor
                Hometeam(14, 2).Style.SelectionBackColor = homename.BackColor
                Hometeam(14, 3).Style.SelectionBackColor = homename.BackColor
                Hometeam(14, 4).Style.SelectionBackColor = homename.BackColor
                Hometeam(14, 5).Style.SelectionBackColor = homename.BackColor
                Hometeam(14, 6).Style.SelectionBackColor = homename.BackColor
                Hometeam(14, 7).Style.SelectionBackColor = homename.BackColor
                Hometeam(14, 8).Style.SelectionBackColor = homename.BackColor
                Hometeam(14, 9).Style.SelectionBackColor = homename.BackColor
                Hometeam(14, 10).Style.SelectionBackColor = homename.BackColor
                Hometeam(14, 11).Style.SelectionBackColor = homename.BackColor
                ' Selected text uses the same foreground taken from fields 13 to 15, applied to
                ' the same 180 cells in the same order as the blocks above.
                Hometeam(0, 0).Style.SelectionForeColor = homename.ForeColor
                Hometeam(1, 0).Style.SelectionForeColor = homename.ForeColor
                Hometeam(2, 0).Style.SelectionForeColor = homename.ForeColor
                Hometeam(3, 0).Style.SelectionForeColor = homename.ForeColor
                Hometeam(4, 0).Style.SelectionForeColor = homename.ForeColor
                Hometeam(5, 0).Style.SelectionForeColor = homename.ForeColor
                Hometeam(6, 0).Style.SelectionForeColor = homename.ForeColor
                Hometeam(7, 0).Style.SelectionForeColor = homename.ForeColor
                Hometeam(8, 0).Style.SelectionForeColor = homename.ForeColor
                Hometeam(9, 0).Style.SelectionForeColor = homename.ForeColor
                Hometeam(10, 0).Style.SelectionForeColor = homename.ForeColor
                Hometeam(0, 1).Style.SelectionForeColor = homename.ForeColor
                Hometeam(1, 1).Style.SelectionForeColor = homename.ForeColor
                Hometeam(2, 1).Style.SelectionForeColor = homename.ForeColor
                Hometeam(3, 1).Style.SelectionForeColor = homename.ForeColor
                Hometeam(4, 1).Style.SelectionForeColor = homename.ForeColor
                Hometeam(5, 1).Style.SelectionForeColor = homename.ForeColor
                Hometeam(6, 1).Style.SelectionForeColor = homename.ForeColor
                Hometeam(7, 1).Style.SelectionForeColor = homename.ForeColor
                Hometeam(8, 1).Style.SelectionForeColor = homename.ForeColor
                Hometeam(9, 1).Style.SelectionForeColor = homename.ForeColor
                Hometeam(10, 1).Style.SelectionForeColor = homename.ForeColor
                Hometeam(0, 2).Style.SelectionForeColor = homename.ForeColor
                Hometeam(1, 2).Style.SelectionForeColor = homename.ForeColor
                Hometeam(2, 2).Style.SelectionForeColor = homename.ForeColor
                Hometeam(3, 2).Style.SelectionForeColor = homename.ForeColor
                Hometeam(4, 2).Style.SelectionForeColor = homename.ForeColor
                Hometeam(5, 2).Style.SelectionForeColor = homename.ForeColor
                Hometeam(6, 2).Style.SelectionForeColor = homename.ForeColor
                Hometeam(7, 2).Style.SelectionForeColor = homename.ForeColor
                Hometeam(8, 2).Style.SelectionForeColor = homename.ForeColor
                Hometeam(9, 2).Style.SelectionForeColor = homename.ForeColor
                Hometeam(10, 2).Style.SelectionForeColor = homename.ForeColor
                Hometeam(0, 3).Style.SelectionForeColor = homename.ForeColor
                Hometeam(1, 3).Style.SelectionForeColor = homename.ForeColor
                Hometeam(2, 3).Style.SelectionForeColor = homename.ForeColor
                Hometeam(3, 3).Style.SelectionForeColor = homename.ForeColor
                Hometeam(4, 3).Style.SelectionForeColor = homename.ForeColor
                Hometeam(5, 3).Style.SelectionForeColor = homename.ForeColor
                Hometeam(6, 3).Style.SelectionForeColor = homename.ForeColor
                Hometeam(7, 3).Style.SelectionForeColor = homename.ForeColor
                Hometeam(8, 3).Style.SelectionForeColor = homename.ForeColor
                Hometeam(9, 3).Style.SelectionForeColor = homename.ForeColor
                Hometeam(10, 3).Style.SelectionForeColor = homename.ForeColor
                Hometeam(0, 4).Style.SelectionForeColor = homename.ForeColor
                Hometeam(1, 4).Style.SelectionForeColor = homename.ForeColor
                Hometeam(2, 4).Style.SelectionForeColor = homename.ForeColor
                Hometeam(3, 4).Style.SelectionForeColor = homename.ForeColor
                Hometeam(4, 4).Style.SelectionForeColor = homename.ForeColor
                Hometeam(5, 4).Style.SelectionForeColor = homename.ForeColor
                Hometeam(6, 4).Style.SelectionForeColor = homename.ForeColor
                Hometeam(7, 4).Style.SelectionForeColor = homename.ForeColor
                Hometeam(8, 4).Style.SelectionForeColor = homename.ForeColor
                Hometeam(9, 4).Style.SelectionForeColor = homename.ForeColor
                Hometeam(10, 4).Style.SelectionForeColor = homename.ForeColor
                Hometeam(0, 5).Style.SelectionForeColor = homename.ForeColor
                Hometeam(1, 5).Style.SelectionForeColor = homename.ForeColor
                Hometeam(2, 5).Style.SelectionForeColor = homename.ForeColor
                Hometeam(3, 5).Style.SelectionForeColor = homename.ForeColor
                Hometeam(4, 5).Style.SelectionForeColor = homename.ForeColor
                Hometeam(5, 5).Style.SelectionForeColor = homename.ForeColor
                Hometeam(6, 5).Style.SelectionForeColor = homename.ForeColor
                Hometeam(7, 5).Style.SelectionForeColor = homename.ForeColor
                Hometeam(8, 5).Style.SelectionForeColor = homename.ForeColor
                Hometeam(9, 5).Style.SelectionForeColor = homename.ForeColor
                Hometeam(10, 5).Style.SelectionForeColor = homename.ForeColor
                Hometeam(0, 6).Style.SelectionForeColor = homename.ForeColor
                Hometeam(1, 6).Style.SelectionForeColor = homename.ForeColor
                Hometeam(2, 6).Style.SelectionForeColor = homename.ForeColor
                Hometeam(3, 6).Style.SelectionForeColor = homename.ForeColor
                Hometeam(4, 6).Style.SelectionForeColor = homename.ForeColor
                Hometeam(5, 6).Style.SelectionForeColor = homename.ForeColor
                Hometeam(6, 6).Style.SelectionForeColor = homename.ForeColor
                Hometeam(7, 6).Style.SelectionForeColor = homename.ForeColor
                Hometeam(8, 6).Style.SelectionForeColor = homename.ForeColor
                Hometeam(9, 6).Style.SelectionForeColor = homename.ForeColor
                Hometeam(10, 6).Style.SelectionForeColor = homename.ForeColor
                Hometeam(0, 7).Style.SelectionForeColor = homename.ForeColor
                Hometeam(1, 7).Style.SelectionForeColor = homename.ForeColor
                Hometeam(2, 7).Style.SelectionForeColor = homename.ForeColor
                Hometeam(3, 7).Style.SelectionForeColor = homename.ForeColor
                Hometeam(4, 7).Style.SelectionForeColor = homename.ForeColor
                Hometeam(5, 7).Style.SelectionForeColor = homename.ForeColor
                Hometeam(6, 7).Style.SelectionForeColor = homename.ForeColor
                Hometeam(7, 7).Style.SelectionForeColor = homename.ForeColor
                Hometeam(8, 7).Style.SelectionForeColor = homename.ForeColor
                Hometeam(9, 7).Style.SelectionForeColor = homename.ForeColor
                Hometeam(10, 7).Style.SelectionForeColor = homename.ForeColor
                Hometeam(0, 8).Style.SelectionForeColor = homename.ForeColor
                Hometeam(1, 8).Style.SelectionForeColor = homename.ForeColor
                Hometeam(2, 8).Style.SelectionForeColor = homename.ForeColor
                Hometeam(3, 8).Style.SelectionForeColor = homename.ForeColor
                Hometeam(4, 8).Style.SelectionForeColor = homename.ForeColor
                Hometeam(5, 8).Style.SelectionForeColor = homename.ForeColor
                Hometeam(6, 8).Style.SelectionForeColor = homename.ForeColor
                Hometeam(7, 8).Style.SelectionForeColor = homename.ForeColor
                Hometeam(8, 8).Style.SelectionForeColor = homename.ForeColor
                Hometeam(9, 8).Style.SelectionForeColor = homename.ForeColor
                Hometeam(10, 8).Style.SelectionForeColor = homename.ForeColor
                Hometeam(0, 9).Style.SelectionForeColor = homename.ForeColor
                Hometeam(1, 9).Style.SelectionForeColor = homename.ForeColor
                Hometeam(2, 9).Style.SelectionForeColor = homename.ForeColor
                Hometeam(3, 9).Style.SelectionForeColor = homename.ForeColor
                Hometeam(4, 9).Style.SelectionForeColor = homename.ForeColor
                Hometeam(5, 9).Style.SelectionForeColor = homename.ForeColor
                Hometeam(6, 9).Style.SelectionForeColor = homename.ForeColor
                Hometeam(7, 9).Style.SelectionForeColor = homename.ForeColor
                Hometeam(8, 9).Style.SelectionForeColor = homename.ForeColor
                Hometeam(9, 9).Style.SelectionForeColor = homename.ForeColor
                Hometeam(10, 9).Style.SelectionForeColor = homename.ForeColor
                Hometeam(0, 10).Style.SelectionForeColor = homename.ForeColor
                Hometeam(1, 10).Style.SelectionForeColor = homename.ForeColor
                Hometeam(2, 10).Style.SelectionForeColor = homename.ForeColor
                Hometeam(3, 10).Style.SelectionForeColor = homename.ForeColor
                Hometeam(4, 10).Style.SelectionForeColor = homename.ForeColor
                Hometeam(5, 10).Style.SelectionForeColor = homename.ForeColor
                Hometeam(6, 10).Style.SelectionForeColor = homename.ForeColor
                Hometeam(7, 10).Style.SelectionForeColor = homename.ForeColor
                Hometeam(8, 10).Style.SelectionForeColor = homename.ForeColor
                Hometeam(9, 10).Style.SelectionForeColor = homename.ForeColor
                Hometeam(10, 10).Style.SelectionForeColor = homename.ForeColor
                Hometeam(0, 11).Style.SelectionForeColor = homename.ForeColor
                Hometeam(1, 11).Style.SelectionForeColor = homename.ForeColor
                Hometeam(2, 11).Style.SelectionForeColor = homename.ForeColor
                Hometeam(3, 11).Style.SelectionForeColor = homename.ForeColor
                Hometeam(4, 11).Style.SelectionForeColor = homename.ForeColor
                Hometeam(5, 11).Style.SelectionForeColor = homename.ForeColor
                Hometeam(6, 11).Style.SelectionForeColor = homename.ForeColor
                Hometeam(7, 11).Style.SelectionForeColor = homename.ForeColor
                Hometeam(8, 11).Style.SelectionForeColor = homename.ForeColor
                Hometeam(9, 11).Style.SelectionForeColor = homename.ForeColor
                Hometeam(10, 11).Style.SelectionForeColor = homename.ForeColor
                Hometeam(11, 0).Style.SelectionForeColor = homename.ForeColor
                Hometeam(11, 1).Style.SelectionForeColor = homename.ForeColor
                Hometeam(11, 2).Style.SelectionForeColor = homename.ForeColor
                Hometeam(11, 3).Style.SelectionForeColor = homename.ForeColor
                Hometeam(11, 4).Style.SelectionForeColor = homename.ForeColor
                Hometeam(11, 5).Style.SelectionForeColor = homename.ForeColor
                Hometeam(11, 6).Style.SelectionForeColor = homename.ForeColor
                Hometeam(11, 7).Style.SelectionForeColor = homename.ForeColor
                Hometeam(11, 8).Style.SelectionForeColor = homename.ForeColor
                Hometeam(11, 9).Style.SelectionForeColor = homename.ForeColor
                Hometeam(11, 10).Style.SelectionForeColor = homename.ForeColor
                Hometeam(11, 11).Style.SelectionForeColor = homename.ForeColor
                Hometeam(12, 0).Style.SelectionForeColor = homename.ForeColor
                Hometeam(12, 1).Style.SelectionForeColor = homename.ForeColor
                Hometeam(12, 2).Style.SelectionForeColor = homename.ForeColor
                Hometeam(12, 3).Style.SelectionForeColor = homename.ForeColor
                Hometeam(12, 4).Style.SelectionForeColor = homename.ForeColor
                Hometeam(12, 5).Style.SelectionForeColor = homename.ForeColor
                Hometeam(12, 6).Style.SelectionForeColor = homename.ForeColor
                Hometeam(12, 7).Style.SelectionForeColor = homename.ForeColor
                Hometeam(12, 8).Style.SelectionForeColor = homename.ForeColor
                Hometeam(12, 9).Style.SelectionForeColor = homename.ForeColor
                Hometeam(12, 10).Style.SelectionForeColor = homename.ForeColor
                Hometeam(12, 11).Style.SelectionForeColor = homename.ForeColor
                Hometeam(13, 0).Style.SelectionForeColor = homename.ForeColor
                Hometeam(13, 1).Style.SelectionForeColor = homename.ForeColor
                Hometeam(13, 2).Style.SelectionForeColor = homename.ForeColor
                Hometeam(13, 3).Style.SelectionForeColor = homename.ForeColor
                Hometeam(13, 4).Style.SelectionForeColor = homename.ForeColor
                Hometeam(13, 5).Style.SelectionForeColor = homename.ForeColor
                Hometeam(13, 6).Style.SelectionForeColor = homename.ForeColor
                Hometeam(13, 7).Style.SelectionForeColor = homename.ForeColor
                Hometeam(13, 8).Style.SelectionForeColor = homename.ForeColor
                Hometeam(13, 9).Style.SelectionForeColor = homename.ForeColor
                Hometeam(13, 10).Style.SelectionForeColor = homename.ForeColor
                Hometeam(13, 11).Style.SelectionForeColor = homename.ForeColor
                Hometeam(14, 0).Style.SelectionForeColor = homename.ForeColor
                Hometeam(14, 1).Style.SelectionForeColor = homename.ForeColor
                Hometeam(14, 2).Style.SelectionForeColor = homename.ForeColor
                Hometeam(14, 3).Style.SelectionForeColor = homename.ForeColor
                Hometeam(14, 4).Style.SelectionForeColor = homename.ForeColor
                Hometeam(14, 5).Style.SelectionForeColor = homename.ForeColor
                Hometeam(14, 6).Style.SelectionForeColor = homename.ForeColor
                Hometeam(14, 7).Style.SelectionForeColor = homename.ForeColor
                Hometeam(14, 8).Style.SelectionForeColor = homename.ForeColor
                Hometeam(14, 9).Style.SelectionForeColor = homename.ForeColor
                Hometeam(14, 10).Style.SelectionForeColor = homename.ForeColor
                Hometeam(14, 11).Style.SelectionForeColor = homename.ForeColor
                ' Fields 154 to 158 hold row indexes, not values. Each is converted to an Integer
                ' and must be between 0 and 11, or the indexer throws. For example, a 3 in field
                ' 156 writes "SF" into column 2 of the fourth row. If two of these fields name the
                ' same row, the later label wins: 154 and 155 both set to 3 leave that row showing
                ' "SG" and no row showing "PG".
                Hometeam(2, CInt(hraw(154))).Value = "PG"
                ' These labels overwrite the empty string that the row arrays put in column 2.
                ' With five different indexes, five rows get a label and the other seven keep the
                ' blank. CInt rounds fractional text to the nearest integer, with halves going to
                ' the even number, so "2.5" names row 2 and "3.5" names row 4.
                Hometeam(2, CInt(hraw(155))).Value = "SG"
                Hometeam(2, CInt(hraw(156))).Value = "SF"
                ' Field 157 gives the row for "PF". Like the others, it is read only as a row
                ' number, so the order of players in the file stays the same and only column 2
                ' changes.
                Hometeam(2, CInt(hraw(157))).Value = "PF"
                ' "C" is written last, so it replaces any earlier label that named the same row.
                Hometeam(2, CInt(hraw(158))).Value = "C"
                ' The label is made visible only after the grid is complete. If an exception stops
                ' the handler earlier, the label keeps whatever visibility it had before.
                homename.Visible = True
                ' B_SAVE is enabled only when every step above has finished.
                B_SAVE.Enabled = True
            End If
        End If
    End Sub

End Class
