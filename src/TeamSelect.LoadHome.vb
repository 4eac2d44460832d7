Partial Public Class TeamSelect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads a home team from a comma-separated team file into the Hometeam grid and the home
    ''' labels. Field layout as read here: hraw(0) is the team name, hraw(13-15), hraw(16-18) and
    ''' hraw(19-21) are RGB triples, hraw(22-153) are twelve 11-field player blocks, hraw(154-158)
    ''' are the starters' row indices and hraw(160-195) are twelve 3-field player extras.
    ''' </summary>
    Private Sub selecthomebutton_Click(sender As Object, e As EventArgs) Handles selecthomebutton.Click

        ' contents gathers every line of the chosen file into one string. It starts empty so the
        ' first ReadLine becomes its opening text. If the file has no lines, or the second
        ' existence test fails, it stays empty, and Split then gives a one-element array holding
        ' an empty string.
        Dim contents As String = ""

        ' The dialog object belongs to the form and keeps its properties between clicks, so the
        ' title, starting folder and filter are set again before each showing.
        OpenFileDialog2.Title = "Please Select a Team"
        ' A cancelled dialog leaves FileName unchanged, so clearing it here keeps a cancel from
        ' reloading the file picked last time.
        OpenFileDialog2.FileName = ""
        ' The starting folder comes from the setting that this method writes a few lines below.
        ' That setting holds the folder of the last existing file picked, so each pick opens where
        ' the previous home team file was found.
        OpenFileDialog2.InitialDirectory = My.Settings.InitialH
        ' The filter only limits what the dialog lists; a typed name with another extension still
        ' comes back, which is why the extension is tested again below.
        OpenFileDialog2.Filter = "PELNORIX Pro Basketball Team Files (.pelnorix) | *.pelnorix"
        ' ShowDialog blocks until the dialog closes. FileName, read on the next line, therefore
        ' already holds the user's choice, or the empty string put there above when the dialog is
        ' cancelled.
        OpenFileDialog2.ShowDialog()
        ' hscr is the full path, folder and name together. It is used both for the existence tests
        ' and to open the reader.
        Dim hscr As String = OpenFileDialog2.FileName
        ' hExt gets its value only inside the existence branch, from Path.GetExtension, which
        ' returns the last dot and what follows it. Example: a name ending "Team.backup.pelnorix"
        ' gives ".pelnorix" and is accepted, while "Team.pelnorix.txt" gives ".txt" and is
        ' skipped.
        Dim hExt As String

        ' The dialog result is never checked, so a cancel is handled only by this test failing on
        ' the cleared name.
        If IO.File.Exists(hscr) Then 'make sure we are not trying to read a file that does not exist, has been deleted or moved!
            'Validate if correct source file is loaded
            hExt = System.IO.Path.GetExtension(hscr) 'get the extension of selected file
            ' GetDirectoryName drops the file name from the same path that hscr holds, so a path
            ' ending in \Teams\Home.pelnorix leaves the folder ending in \Teams.
            Dim htpath As String = System.IO.Path.GetDirectoryName(OpenFileDialog2.FileName) 'drop the path of the file not its name
            ' The folder is stored before the extension test, so even a rejected file moves the
            ' dialog's starting folder for the next pick.
            My.Settings.InitialH = htpath 'remember the new path as default the next time it opens

            ' The comparison is case-sensitive, so a file whose extension is in upper or mixed
            ' case is ignored without any message.
            If hExt = ".pelnorix" Then 'compare selected file extension to only allow file with correct extension
                ' The reader is opened only after the extension test passes, so a rejected file is
                ' never read. A StreamReader built from a path alone reads the text as UTF-8
                ' unless the file starts with a byte order mark naming another encoding.
                Dim file As New System.IO.StreamReader(hscr) 'send file to variable
                ' If this test fails, the message below is shown and contents stays empty. The
                ' method does not stop there; the field check further down decides whether it goes
                ' on.
                If IO.File.Exists(hscr) Then 'make sure we are not trying to read a file that does not exist, has been deleted or moved!
                    ' Peek returns -1 once the reader has no characters left. The loop therefore
                    ' runs once per line and not at all for an empty file, and a final line break
                    ' does not add an empty line at the end.
                    Do While file.Peek <> -1 'read the entire file into one line
                        ' ReadLine drops the line break and nothing is put in its place, so a line
                        ' "a,b" followed by a line "c" becomes "a,bc". Every line break in the
                        ' file must sit next to a comma, or two fields merge into one and every
                        ' later index shifts.
                        contents = contents & file.ReadLine
                    Loop
                    ' hrawtext shows the whole joined text as read, before the salary cap below is
                    ' applied.
                    hrawtext.Text = contents
                    ' Closing here releases the file, so a later pick or another program can open
                    ' it again. Everything after this works only on contents and hraw.
                    file.Close() 'close the file
                Else
                    ' After this message control falls through to the field check with contents
                    ' still empty.
                    MsgBox("File Does Not Exist") 'in case the file really does not exist
                End If
                ' x is set to 0 again after the split and then stepped by the For loop. Whatever
                ' it holds here is replaced before the third-jersey test near the end reads it.
                Dim x As Integer = 0
                ' A short or malformed file leaves the team on screen as it is.
                If Not TeamFieldsValid(contents.Split(","c), 13) Then Exit Sub
                ' Clearing first makes a second load replace the grid instead of appending to it;
                ' the cell styling below assumes this file's players are exactly rows 0-11.
                Hometeam.Rows.Clear()
                ' The grid and the two home-side buttons are shown as soon as the field check
                ' passes, before any row is added. A failure in the steps below can leave them
                ' visible over an empty or partly filled grid, for example a colour part outside 0
                ' to 255 or a starter index that is not 0 to 11.
                Hometeam.Visible = True
                ' hcoachbutton switches between HUMAN COACH and CPU COACH and saves its caption to
                ' My.Settings.InitialHCoach. Advance_Click turns that caption into hCPUcoach, so
                ' showing the button here lets the home side's coach be chosen once a team exists.
                hcoachbutton.Visible = True
                ' hscratch_Click works on hsubA and h_SCRATCH, and this method sets both below.
                ' The handler runs on the UI thread, so no click on the button can be handled
                ' before this method returns with those values in place.
                hscratch.Visible = True

                'THIS WILL SPLIT THE LINE OF TEXT DELIMITED
                hraw = contents.Split(","c)
                ' The split above keeps empty fields, so ",," between two values yields an empty
                ' string at that index rather than closing the gap, and every later position stays
                ' fixed. hraw is shared with hscratch_Click, hjerseysel_Click and Advance_Click,
                ' which reads hraw(3) as the arena name when no neutral site is set.
                x = 0
                ' item holds one row's 15 values at a time. A new array is built before each
                ' Rows.Add, so no two rows are given the same array.
                Dim item As String()

                ' The loop body is empty; it only leaves x at hraw.Length (UBound + 1), which the
                ' field-count test near the end relies on. For a 196-field file x ends at 196.
                For x = 0 To UBound(hraw) 'count the fields of the file
                Next

                ' Everything below reads fixed positions up to hraw(195), so the file must split
                ' into at least 196 fields. Because fields are split on commas, the team name
                ' cannot contain a comma.
                homename.Text = hraw(0) 'assign the value of "the name" into the lable as a text object
                ' Each colour part is converted from its text field to Integer and must be 0 to
                ' 255. The name label's colours are set first because every grid cell below copies
                ' them from homename.
                homename.ForeColor = System.Drawing.Color.FromArgb(hraw(13), hraw(14), hraw(15)) 'FOREGROUND
                ' This background triple, hraw(16-18), is also the background of every grid cell
                ' and of the selection highlight.
                homename.BackColor = System.Drawing.Color.FromArgb(hraw(16), hraw(17), hraw(18)) 'BACKGROUND

                ' The accent triple hraw(19-21) colours only haccent; no grid cell uses it.
                haccent.BackColor = System.Drawing.Color.FromArgb(hraw(19), hraw(20), hraw(21))
                ' Refresh repaints the accent panel at once in the colour just set, instead of
                ' waiting for the next paint message.
                haccent.Refresh()
                ' haccent is shown here along with its first colour. hjerseysel_Click later
                ' changes only its BackColor and leaves its visibility alone.
                haccent.Visible = True

                ' hscratch_Click acts only when hsubA is 0 to 11 and sets it back to 12 itself.
                ' Setting it here drops any row picked for the previous team, so the scratch
                ' button does nothing until a row of this team is chosen.
                hsubA = 12

                ' homename is still hidden at this point with its text and colours ready. It is
                ' made visible only near the end, once the starters are placed.
                homename.Refresh()

                'this forces the rows to NOT allow multi line
                Hometeam.AllowUserToResizeRows = False
                ' The fixed row height only holds with autosizing off. The template height must be
                ' set before the Rows.Add calls, since a row template applies only to rows added
                ' after it is set.
                Hometeam.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None

                'set the size of the rows
                Hometeam.RowTemplate.Height = 15

                'CHECK FOR ERRORS IN SALARY OVER $20M AND CHANGE IT!!!  SET DEFAULT TO $20
                Dim i As Int32
                ' 31 is 22 + 9, the tenth field of the first player block; stepping by 11 reaches
                ' 152 = 143 + 9 in the twelfth block, twelve fields in all. In the grid this field
                ' lands in column 10.
                For i = 31 To 152 Step 11 'check every player's salary, every 11th element, for a value over 20
                    ' Comparing with 20 converts the field to a number, so each of these twelve
                    ' fields must be numeric, empty roster slots included. Example: "25.5" becomes
                    ' "20", while "18" and "20" are left as they are. The cap runs before the rows
                    ' are built, so both the grid and hraw hold the capped value.
                    If hraw(i) > 20 Then hraw(i) = 20
                Next

                'THIS LOADS ALL 15 CELLS INTO THEIR PROPER ROWS!!!!!! THE ASSIGNMENT OF CELLS TO ROWS IS A MUST!
                'CAP  POS  EMPTY  SALARY  YEARS  LOC  K  W  L  F  REL  ROOK  Loyal  Potent  Fatigue 

                item = New String() {hraw(22), hraw(23), "", hraw(24), hraw(25), hraw(26), hraw(27), hraw(28), hraw(29), hraw(30), hraw(31), hraw(32), hraw(160), hraw(161), hraw(162)}
                ' Row n takes hraw(22+11n) to hraw(32+11n) with "" in column 2, then hraw(160+3n)
                ' to hraw(162+3n). For n = 5 that is hraw(77-87) and hraw(175-177). Each row
                ' passes 15 values, so the grid needs at least 15 columns. Column 2 is left empty
                ' for the starting-position labels.
                Hometeam.Rows.Add(item)
                ' Row 1, the second player, takes hraw(33) to hraw(43) and then the extras
                ' hraw(163) to hraw(165). Its salary field hraw(42) was capped above and lands in
                ' column 10.
                item = New String() {hraw(33), hraw(34), "", hraw(35), hraw(36), hraw(37), hraw(38), hraw(39), hraw(40), hraw(41), hraw(42), hraw(43), hraw(163), hraw(164), hraw(165)}
                ' Each Add appends at the bottom. The row index therefore equals the order of
                ' these calls, and so it is the same slot number that h_SCRATCH and the starter
                ' indices use.
                Hometeam.Rows.Add(item)
                ' Row 2 takes hraw(44) to hraw(54) and the extras hraw(166) to hraw(168). The name
                ' in hraw(44) is the one the slot 2 scratch test reads below.
                item = New String() {hraw(44), hraw(45), "", hraw(46), hraw(47), hraw(48), hraw(49), hraw(50), hraw(51), hraw(52), hraw(53), hraw(54), hraw(166), hraw(167), hraw(168)}
                Hometeam.Rows.Add(item)
                ' Row 3 takes hraw(55) to hraw(65) and the extras hraw(169) to hraw(171). Its
                ' capped salary hraw(64) goes to column 10.
                item = New String() {hraw(55), hraw(56), "", hraw(57), hraw(58), hraw(59), hraw(60), hraw(61), hraw(62), hraw(63), hraw(64), hraw(65), hraw(169), hraw(170), hraw(171)}
                Hometeam.Rows.Add(item)
                ' Row 4 takes hraw(66) to hraw(76) and the extras hraw(172) to hraw(174). Column 2
                ' again starts empty until a starter label may fill it.
                item = New String() {hraw(66), hraw(67), "", hraw(68), hraw(69), hraw(70), hraw(71), hraw(72), hraw(73), hraw(74), hraw(75), hraw(76), hraw(172), hraw(173), hraw(174)}
                Hometeam.Rows.Add(item)
                item = New String() {hraw(77), hraw(78), "", hraw(79), hraw(80), hraw(81), hraw(82), hraw(83), hraw(84), hraw(85), hraw(86), hraw(87), hraw(175), hraw(176), hraw(177)}
                Hometeam.Rows.Add(item)
                ' Row 6 takes hraw(88) to hraw(98) and the extras hraw(178) to hraw(180). Its
                ' salary hraw(97) sits in column 10.
                item = New String() {hraw(88), hraw(89), "", hraw(90), hraw(91), hraw(92), hraw(93), hraw(94), hraw(95), hraw(96), hraw(97), hraw(98), hraw(178), hraw(179), hraw(180)}
                Hometeam.Rows.Add(item)
                ' Row 7 takes hraw(99) to hraw(109) and the extras hraw(181) to hraw(183).
                item = New String() {hraw(99), hraw(100), "", hraw(101), hraw(102), hraw(103), hraw(104), hraw(105), hraw(106), hraw(107), hraw(108), hraw(109), hraw(181), hraw(182), hraw(183)}
                Hometeam.Rows.Add(item)
                ' Row 8 takes hraw(110) to hraw(120) and the extras hraw(184) to hraw(186).
                item = New String() {hraw(110), hraw(111), "", hraw(112), hraw(113), hraw(114), hraw(115), hraw(116), hraw(117), hraw(118), hraw(119), hraw(120), hraw(184), hraw(185), hraw(186)}
                Hometeam.Rows.Add(item)
                ' Row 9 takes hraw(121) to hraw(131) and the extras hraw(187) to hraw(189).
                item = New String() {hraw(121), hraw(122), "", hraw(123), hraw(124), hraw(125), hraw(126), hraw(127), hraw(128), hraw(129), hraw(130), hraw(131), hraw(187), hraw(188), hraw(189)}
                Hometeam.Rows.Add(item)
                ' Row 10 takes hraw(132) to hraw(142) and the extras hraw(190) to hraw(192). It is
                ' the last row whose column 0 hscratch_Click repaints from hraw(13) to hraw(18);
                ' row 11 keeps the colours set in this method.
                item = New String() {hraw(132), hraw(133), "", hraw(134), hraw(135), hraw(136), hraw(137), hraw(138), hraw(139), hraw(140), hraw(141), hraw(142), hraw(190), hraw(191), hraw(192)}
                Hometeam.Rows.Add(item)
                ' Row 11, the twelfth and last, takes hraw(143) to hraw(153) and the extras
                ' hraw(193) to hraw(195). hraw(195) is the highest position any row reads, which
                ' is where the 196-field minimum comes from.
                item = New String() {hraw(143), hraw(144), "", hraw(145), hraw(146), hraw(147), hraw(148), hraw(149), hraw(150), hraw(151), hraw(152), hraw(153), hraw(193), hraw(194), hraw(195)}
                ' After this call the grid holds rows 0 to 11 of this file. The style lines below
                ' depend on that, and so does the loop in Advance_Click that reads column 2 of
                ' Hometeam for k = 0 to 11.
                Hometeam.Rows.Add(item)

                'mark empty roster slots as scratched
                If hraw(22) = "" Or hraw(22) = " " Then
                    ' Only an empty name field or a single space marks slot n (name at
                    ' hraw(22+11n)) as scratched with 1; two spaces or a tab still count as a
                    ' player. The slot index matches the grid row index.
                    h_SCRATCH(0) = 1
                Else
                    ' Every slot is written, with 0 as well as 1, so marks left by an earlier team
                    ' or by scratch clicks never carry over to the team just loaded.
                    h_SCRATCH(0) = 0
                End If

                ' Slot 1 reads hraw(33), the same name row 1 shows in column 0. hscratch_Click
                ' refuses rows whose column 0 is "" or " ", so a slot marked 1 here cannot be
                ' cleared with the scratch button.
                If hraw(33) = "" Or hraw(33) = " " Then
                    ' This method sets the flag but no font for the slot. hscratch_Click, by
                    ' contrast, also switches the name cell to a strikeout font when it marks a
                    ' player.
                    h_SCRATCH(1) = 1
                Else
                    h_SCRATCH(1) = 0
                End If

                ' Slot 2 is tested on hraw(44), the name shown in row 2.
                If hraw(44) = "" Or hraw(44) = " " Then
                    h_SCRATCH(2) = 1
                Else
                    h_SCRATCH(2) = 0
                End If

                ' Slot 3 is tested on hraw(55), the name shown in row 3.
                If hraw(55) = "" Or hraw(55) = " " Then
                    h_SCRATCH(3) = 1
                Else
                    h_SCRATCH(3) = 0
                End If

                ' Slot 4 is tested on hraw(66), the name shown in row 4.
                If hraw(66) = "" Or hraw(66) = " " Then
                    h_SCRATCH(4) = 1
                Else
                    h_SCRATCH(4) = 0
                End If

                If hraw(77) = "" Or hraw(77) = " " Then
                    h_SCRATCH(5) = 1
                Else
                    h_SCRATCH(5) = 0
                End If

                ' Slot 6 is tested on hraw(88), the name shown in row 6.
                If hraw(88) = "" Or hraw(88) = " " Then
                    h_SCRATCH(6) = 1
                Else
                    h_SCRATCH(6) = 0
                End If

                ' Slot 7 is tested on hraw(99), the name shown in row 7.
                If hraw(99) = "" Or hraw(99) = " " Then
                    h_SCRATCH(7) = 1
                Else
                    h_SCRATCH(7) = 0
                End If

                ' Slot 8 is tested on hraw(110), the name shown in row 8.
                If hraw(110) = "" Or hraw(110) = " " Then
                    h_SCRATCH(8) = 1
                Else
                    h_SCRATCH(8) = 0
                End If

                ' Slot 9 is tested on hraw(121), the name shown in row 9.
                If hraw(121) = "" Or hraw(121) = " " Then
                    h_SCRATCH(9) = 1
                Else
                    h_SCRATCH(9) = 0
                End If

                ' Slot 10 is tested on hraw(132), the name shown in row 10.
                If hraw(132) = "" Or hraw(132) = " " Then
                    h_SCRATCH(10) = 1
                Else
                    h_SCRATCH(10) = 0
                End If

                ' Slot 11 is tested on hraw(143), the last name. With it, the twelve flags fill
                ' h_SCRATCH(0) to h_SCRATCH(11), the same range that hscratch_Click accepts for
                ' hsubA.
                If hraw(143) = "" Or hraw(143) = " " Then
                    h_SCRATCH(11) = 1
                Else
                    h_SCRATCH(11) = 0
                End If

                'BACKGROUND COLOR OF THE CELLS
                Hometeam(0, 0).Style.BackColor = homename.BackColor
                ' The indexer is (column, row). With the line above, this group covers columns
                ' 0-10 of rows 0-11; columns 11-14 follow as separate groups, giving all 15 x 12
                ' cells added above.
                Hometeam(1, 0).Style.BackColor = homename.BackColor
                ' Column 2, the starters column, gets the team colours like every other column,
                ' even though its labels are written only at the end of the method.
                Hometeam(2, 0).Style.BackColor = homename.BackColor
                Hometeam(3, 0).Style.BackColor = homename.BackColor
                ' Reading Style on a cell gives that cell a style of its own. These settings
                ' therefore apply cell by cell and take precedence over the grid's default cell
                ' style.
                Hometeam(4, 0).Style.BackColor = homename.BackColor
                Hometeam(5, 0).Style.BackColor = homename.BackColor
                Hometeam(6, 0).Style.BackColor = homename.BackColor
                Hometeam(7, 0).Style.BackColor = homename.BackColor
                Hometeam(8, 0).Style.BackColor = homename.BackColor
                Hometeam(9, 0).Style.BackColor = homename.BackColor
                Hometeam(10, 0).Style.BackColor = homename.BackColor
                ' Row 1 starts here. The group walks each row across columns 0 to 10 before moving
                ' on to the next row.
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
                ' hjerseysel_Click later overwrites every one of these cells with a loop over
                ' columns 0 to 14 and rows 0 to 11. After a jersey click, the look comes from that
                ' loop rather than from these lines.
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
                ' hscratch_Click repaints column 0 of rows 0 to 10 from hraw(13) to hraw(18).
                ' Those are the same triples homename takes at load, and the ones hjerseysel_Click
                ' uses for HOME JERSEY.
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
                ' Row 4 starts here.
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
                ' Row 6 starts here.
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
                ' Row 8 starts here.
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
                ' Row 10 starts here.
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
                ' Row 11 is the last row. Its column 0 is not repainted by hscratch_Click, so it
                ' keeps the colour last set here or by hjerseysel_Click.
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
                ' Columns 11-14 of every row, completing the 15 columns each added row has.
                Hometeam(11, 0).Style.BackColor = homename.BackColor
                ' Column 11 holds the last field of each player block, hraw(32+11n), for example
                ' hraw(43) in row 1.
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
                ' Column 12 holds the first of each row's three extras, hraw(160+3n), for example
                ' hraw(163) in row 1.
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
                ' Column 13 holds the middle extra, hraw(161+3n), for example hraw(182) in row 7.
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
                ' Column 14 holds the last extra, hraw(162+3n); in row 11 that is hraw(195).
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
                ' Cell (14, 11) is the highest column and row pair used here, so the grid must
                ' have at least 15 columns and the 12 rows added above.
                Hometeam(14, 11).Style.BackColor = homename.BackColor

                'FOREGROUND COLOR OF THE CELLS
                Hometeam(0, 0).Style.ForeColor = homename.ForeColor
                ' Same cell order as the background group; text colour comes from
                ' homename.ForeColor, which is hraw(13-15).
                Hometeam(1, 0).Style.ForeColor = homename.ForeColor
                ' Color is a structure, so each cell keeps its own copy of homename.ForeColor.
                ' Changing the label later does not alter these cells.
                Hometeam(2, 0).Style.ForeColor = homename.ForeColor
                Hometeam(3, 0).Style.ForeColor = homename.ForeColor
                Hometeam(4, 0).Style.ForeColor = homename.ForeColor
                Hometeam(5, 0).Style.ForeColor = homename.ForeColor
                Hometeam(6, 0).Style.ForeColor = homename.ForeColor
                Hometeam(7, 0).Style.ForeColor = homename.ForeColor
                Hometeam(8, 0).Style.ForeColor = homename.ForeColor
                Hometeam(9, 0).Style.ForeColor = homename.ForeColor
                Hometeam(10, 0).Style.ForeColor = homename.ForeColor
                ' Row 1 starts here, in the same column-then-row order as the background group.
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
                ' Row 4 starts here.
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
                ' Row 7 starts here.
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
                ' Row 10 starts here.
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
                ' Columns 11 to 14 follow in four runs of twelve rows each, as in the background
                ' group.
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
                ' Column 13 of every row, holding the second extra field.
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
                ' After this line every one of the 180 cells, 15 columns by 12 rows, has the
                ' team's text colour.
                Hometeam(14, 11).Style.ForeColor = homename.ForeColor

                'SELECTION BACKGROUND CELL HIGHLIGHT
                Hometeam(0, 0).Style.SelectionBackColor = homename.BackColor
                ' With the selection colour equal to the normal background, a selected cell looks
                ' the same as an unselected one.
                Hometeam(1, 0).Style.SelectionBackColor = homename.BackColor
                ' While a cell is selected the grid draws it with SelectionBackColor instead of
                ' BackColor. Without these lines a selected cell would show the grid's default
                ' selection colour rather than the team background.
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
                ' Row 3 starts here.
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
                ' Row 7 starts here.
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
                ' Columns 11 to 14 follow, completing all 15 columns of the selection background.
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
                ' Cell (14, 11) is the last selection background set.
                Hometeam(14, 11).Style.SelectionBackColor = homename.BackColor

                'SELECTION FOREGROUND CELL NAMES
                Hometeam(0, 0).Style.SelectionForeColor = homename.ForeColor
                ' Likewise, selected text keeps the team foreground colour.
                Hometeam(1, 0).Style.SelectionForeColor = homename.ForeColor
                ' Paired with the selection background above, this keeps a selected cell's text in
                ' hraw(13) to hraw(15) rather than the default selection text colour.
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
                ' Row 3 starts here.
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
                ' Row 7 starts here.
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
                ' Columns 11 to 14 follow.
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
                ' This finishes the fourth of the four colour groups. Every cell now uses the same
                ' two colours whether or not it is selected.
                Hometeam(14, 11).Style.SelectionForeColor = homename.ForeColor

                'HOME STARTING POSITIONS ASSIGN
                Hometeam(2, CInt(hraw(154))).Value = "PG"
                ' hraw(154) to hraw(158) are the row indices for PG, SG, SF, PF and C, converted
                ' with CInt; each must be 0 to 11. A repeated index is overwritten by the later
                ' label, e.g. hraw(154) = 3 and hraw(158) = 3 leave row 3 showing "C" and no row
                ' showing "PG". h_SCRATCH is not checked, so an empty slot can still be labelled
                ' as a starter.
                Hometeam(2, CInt(hraw(155))).Value = "SG"
                ' hraw(156) names the SF row. CInt turns "2" into 2, rounds "2.5" to 2 by banker's
                ' rounding, and throws on text that is not a number. A throw stops the load with
                ' the grid filled but homename and hjerseysel still hidden.
                Hometeam(2, CInt(hraw(156))).Value = "SF"
                ' Advance_Click later wraps each label in brackets and pads it to four characters.
                ' "(PF)" is already four characters long, so it stays as it is.
                Hometeam(2, CInt(hraw(157))).Value = "PF"
                ' "(C)" becomes "(C) " in Advance_Click. Rows that get no label keep the empty
                ' column 2 value they were added with, and Advance_Click turns those into four
                ' spaces.
                Hometeam(2, CInt(hraw(158))).Value = "C"

                ' The Advance test below reads this visibility as the home team being loaded, so
                ' it is set only after the grid and starters are filled.
                homename.Visible = True

                'CHECK TO SEE IF VISITOR IS ALREADY LOADED CON/NO
                If visitorname.Visible = True And homename.Visible Then
                    ' homename was made visible just above, so this turns on the visitor label
                    ' alone. This handler only ever shows Advance, never hides it.
                    Advance.Visible = True
                End If

                ' x equals the field count here, so isHome3rd is True only for files of 207 or
                ' more fields, as the third jersey reads up to hraw(206). Example: 207 fields give
                ' UBound 206 and x = 207, so True; a file of 196 to 206 fields gives False.
                If x > 206 Then
                    ' hjerseysel_Click tests isHome3rd before offering THIRD JERSEY. Setting it on
                    ' every load means a 207-field file followed by a 196-field one turns the
                    ' third kit off again.
                    isHome3rd = True
                Else
                    ' With False, the first hjerseysel click after this load goes from HOME to
                    ' ROAD and reads hraw(4) to hraw(12). With True, it goes to THIRD and reads
                    ' hraw(198) to hraw(206).
                    isHome3rd = False
                End If

                'INITIALIZE JERSEY COLOR SELECT BUTTON
                hjerseysel.Text = "HOME JERSEY"
                ' The jersey selector appears only after a file has passed the extension test and
                ' its fields have been loaded.
                hjerseysel.Visible = True
            End If
        End If
    End Sub

End Class
