' Handles the in-game timeout buttons for both teams, leaving the stats view, saving a game's
' stats to a text file and switching sound on or off, all on one Form whose fields the handlers
' share. Each of the four timeout handlers follows the same path: stop the clock if CheckDead is
' checked, play the whistle, take one from that team's timeout count, refresh the board, disable
' that team's timeout buttons, then write the event into pxp and append it once to the pxpbox log.
' The save handler writes the game notes, the statbox text, a 12-row box score for each team built
' from the per-player stat arrays, and then the whole pxpbox log. The per-row *FIN arrays are
' rebuilt on every save, so only the raw stat arrays need to be current.
Partial Public Class Gamecenter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches from the stats view back to the game controls by hiding the stats panel and its
    ''' buttons and showing the roll, autoplay, options and more-stats buttons again.
    ''' </summary>
    Private Sub returnbutton_Click(sender As System.Object, e As System.EventArgs) Handles returnbutton.Click
        exportButton.Visible = False
        morestatsbutton.Visible = True
        OptionsButton.Visible = True
        statpanel.Visible = False
        returnbutton.Visible = False
        savestatsbutton.Visible = False
        statpanel.Visible = False
        ROLLBUTTON.Visible = True
        Autoplay.Visible = True
        ' The timer is left off here, so play does not resume by itself when the stats view
        ' closes.
        Timer1.Enabled = False
        ' Both team stats-link handlers are called directly with Nothing for sender and e, so
        ' their code runs on return without either link being clicked.
        vGstatslink_Click(Nothing, Nothing)
        hGstatslink_Click(Nothing, Nothing)


    End Sub



    ''' <summary>
    ''' Visitor full timeout. hfullTO_Click repeats these steps for the home team, and the two
    ''' 20-second handlers differ only in which count they reduce and in setting active20.
    ''' </summary>
    Private Sub vfullTO_Click(sender As System.Object, e As System.EventArgs) Handles vfullTO.Click
        ' Both teams get the sub prompt, because either side may substitute during a timeout.
        vsubnow.Text = "SUB NOW."
        hsubnow.Text = "SUB NOW."
        ' With CheckDead checked, the clock timer stops and ROLLBUTTON is enabled, so play moves
        ' ahead only when the roll button is used.
        If CheckDead.Checked = True Then
            Timer1.Enabled = False
            ROLLBUTTON.Enabled = True
        End If

        ' SoundIs is set before play_sound is called, and every timeout handler keeps that order.
        SoundIs = "whistle"
        play_sound()

        ' The count is not checked before the decrement. The board shows full plus 20-second
        ' timeouts left, so with 2 full and 1 20-second left, one full timeout makes it 1 + 1 = 2.
        vfullTOs = vfullTOs - 1
        vtol = vfullTOs + v20TOs
        vtolboard.Text = vtol
        vtolboard.Refresh()
        ' Both of the visitors' timeout buttons are disabled after any one of them is used, which
        ' stops a second timeout from being called right away.
        vfullTO.Enabled = False
        v20TO.Enabled = False
        ' Once no full timeouts are left, the button is hidden rather than only disabled.
        If vfullTOs = 0 Then
            vfullTO.Visible = False
        End If
        ' vraw(0) is the form of the team name used in play-by-play sentences, and vraw(1) is the
        ' form used in the stats file.
        pxp.Text = "The " & vraw(0) & " have called a full timeout."
        ' The ball handler is cleared, since a timeout ends the current possession's handler
        ' assignment.
        ballhandler = ""
        pxp.Refresh()
        vsubnow.Visible = True
        hsubnow.Visible = True
        ' The spacer pads the score so the play text starts in the same column: score digits plus
        ' spacer always total 8. For example, 98 to 101 gives "98101", length 5, so 3 spaces. A
        ' combined length outside 2 to 6 keeps whatever spacer the previous call left.
        score_length = vscore & hscore
        If score_length.Length = 2 Then
            pxpbox_spacer = "      "
        ElseIf score_length.Length = 3 Then
            pxpbox_spacer = "     "
        ElseIf score_length.Length = 4 Then
            pxpbox_spacer = "    "
        ElseIf score_length.Length = 5 Then
            pxpbox_spacer = "   "
        ElseIf score_length.Length = 6 Then
            pxpbox_spacer = "  "
        End If
        ' The log line is "(quarter) clock   visitor-home<spacer>text". It is appended only when
        ' the text differs from the last line appended, and dupepxp records that line so the same
        ' event is never logged twice in a row.
        If pxp.Text <> dupepxp Then pxpbox.AppendText(Environment.NewLine & "(" & quarter & ") " & _
            Clock.Text & "   " & vscore & "-" & hscore & pxpbox_spacer & pxp.Text) : pxpbox.Refresh()
        dupepxp = pxp.Text

    End Sub

    ''' <summary>
    ''' Home full timeout, the same steps as vfullTO_Click but using the home count, board, buttons
    ''' and name.
    ''' </summary>
    Private Sub hfullTO_Click(sender As System.Object, e As System.EventArgs) Handles hfullTO.Click
        vsubnow.Text = "SUB NOW."
        hsubnow.Text = "SUB NOW."
        If CheckDead.Checked = True Then
            Timer1.Enabled = False
            ROLLBUTTON.Enabled = True
        End If

        SoundIs = "whistle"
        play_sound()

        hfullTOs = hfullTOs - 1
        htol = hfullTOs + h20TOs
        htolboard.Text = htol
        htolboard.Refresh()
        hfullTO.Enabled = False
        h20TO.Enabled = False
        If hfullTOs = 0 Then
            hfullTO.Visible = False
        End If
        pxp.Text = "The " & hraw(0) & " have called a full timeout."
        ballhandler = ""
        pxp.Refresh()
        vsubnow.Visible = True
        hsubnow.Visible = True
        score_length = vscore & hscore
        If score_length.Length = 2 Then
            pxpbox_spacer = "      "
        ElseIf score_length.Length = 3 Then
            pxpbox_spacer = "     "
        ElseIf score_length.Length = 4 Then
            pxpbox_spacer = "    "
        ElseIf score_length.Length = 5 Then
            pxpbox_spacer = "   "
        ElseIf score_length.Length = 6 Then
            pxpbox_spacer = "  "
        End If
        If pxp.Text <> dupepxp Then pxpbox.AppendText(Environment.NewLine & "(" & quarter & ") " & _
            Clock.Text & "   " & vscore & "-" & hscore & pxpbox_spacer & pxp.Text) : pxpbox.Refresh()
        dupepxp = pxp.Text
    End Sub

    ''' <summary>
    ''' Writes the stats file in a fixed order: notes, statbox text, visitor box score, home box
    ''' score, then the full play-by-play log.
    ''' </summary>
    Private Sub savestatsbutton_Click(sender As System.Object, e As System.EventArgs) Handles savestatsbutton.Click
        Dim j As String

        Dim saveFileDialog1 As New SaveFileDialog
        saveFileDialog1.InitialDirectory = My.Settings.InitialSaveStats
        ' The suggested file name is visitor name, visitor score, home name and home score
        ' separated by spaces, for example "Hawks 98 Bulls 101".
        saveFileDialog1.FileName = vraw(1) & " " & vscore.ToString & " " & hraw(1) & " " & hscore.ToString
        saveFileDialog1.Filter = "Text Files (*.txt)|*.txt"
        saveFileDialog1.Title = "Save Game Stats"
        ' Any result other than OK, such as Cancel, leaves without creating a file.
        If saveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' Any exception in this block is reported in a message box. Because AutoFlush is on,
        ' whatever was written before the failure is already in the file.
        Dim objWriter As System.IO.StreamWriter = Nothing
        Try
            objWriter = New System.IO.StreamWriter(saveFileDialog1.FileName)
            objWriter.AutoFlush = True
            ' Notes that are empty or a single space are written as "None". Any other text is
            ' written as it stands, followed by a blank line.
            If gNotes.Text = "" Or gNotes.Text = " " Then
                objWriter.WriteLine("Game Notes: None")
                objWriter.WriteLine(" ")
            Else
                objWriter.WriteLine("Game Notes: " & gNotes.Text)
                objWriter.WriteLine(" ")
            End If
            ' Write is used rather than WriteLine, so the two blank lines that follow separate the
            ' statbox text from the first table.
            objWriter.Write(statbox.Text)
            objWriter.WriteLine(" ")
            objWriter.WriteLine(" ")
            objWriter.WriteLine("                        MIN  FGM-A   3PM-A   FTM-A   RB  AS  STL  BLK  TO  PF  PTS")
            ' The team name sits under the column headers and is followed by a tab before the dash
            ' rule.
            objWriter.WriteLine("         " & vraw(1) & "          " & vbTab & "---  -----   -----   -----   --  --  ---  ---  --  --  ---")
            Dim vcnter As Integer
            Dim vrosterprint As String
            vcnter = 0
            vrosterprint = ""


            ' Exactly 12 roster rows (indices 0 to 11) are written, so the grid and every stat
            ' array must hold at least 12 entries for each team.
            While (vcnter <> 12)
                vrosterprint = ""

                ' A name cell with fewer than 3 characters is treated as an empty slot and printed
                ' as 24 spaces, but its stat columns are still written.
                If Visitorteam.Item(1, vcnter).Value.ToString.Length < 3 Then
                    vrosterprint = vrosterprint.PadLeft(24, " ")

                Else
                    Dim vnametrunc As String = Visitorteam.Item(1, vcnter).Value
                    ' Names are cut to 20 characters before the starter marker is appended, and
                    ' the result is padded to 24 characters so the MIN column starts at the same
                    ' place as in the header.
                    If vnametrunc.Length > 20 Then vnametrunc = vnametrunc.Substring(0, 20)
                    vrosterprint = (vnametrunc & vstarterID(vcnter)).PadRight(24, " ")

                End If




                ' Minutes are padded to 5 characters for 1 to 3 digits: 5 gives "  5  ", 12 gives
                ' " 12  " and 123 gives " 123 ".
                vminutesFIN(vcnter) = vminutes(vcnter).ToString
                If vminutesFIN(vcnter).Length = 1 Then
                    vminutesFIN(vcnter) = "  " & vminutes(vcnter) & "  "
                ElseIf vminutesFIN(vcnter).Length = 2 Then
                    vminutesFIN(vcnter) = " " & vminutes(vcnter) & "  "
                Else
                    vminutesFIN(vcnter) = " " & vminutes(vcnter) & " "
                End If

                ' Made-attempted pairs are padded to 8 characters to fit under "FGM-A   ". "10-20"
                ' (length 5) gains 3 trailing spaces, "3-7" (length 3) becomes " 3-7    ", and
                ' "3-10" (length 4) becomes " 3-10   ".
                vFGFIN(vcnter) = vFGM(vcnter).ToString & "-" & vFGA(vcnter).ToString
                If vFGFIN(vcnter).Length = 5 Then
                    vFGFIN(vcnter) = vFGM(vcnter).ToString & "-" & vFGA(vcnter).ToString & "   "
                ElseIf vFGFIN(vcnter).Length = 3 Then
                    vFGFIN(vcnter) = " " & vFGM(vcnter).ToString & "-" & vFGA(vcnter).ToString & "    "
                Else
                    vFGFIN(vcnter) = " " & vFGM(vcnter).ToString & "-" & vFGA(vcnter).ToString & "   "
                End If

                ' The 3-point and free-throw pairs follow the same 8-character rule as field
                ' goals.
                v3PFIN(vcnter) = v3PM(vcnter).ToString & "-" & v3PA(vcnter).ToString
                If v3PFIN(vcnter).Length = 5 Then
                    v3PFIN(vcnter) = v3PM(vcnter).ToString & "-" & v3PA(vcnter).ToString & "   "
                ElseIf v3PFIN(vcnter).Length = 3 Then
                    v3PFIN(vcnter) = " " & v3PM(vcnter).ToString & "-" & v3PA(vcnter).ToString & "    "
                Else
                    v3PFIN(vcnter) = " " & v3PM(vcnter).ToString & "-" & v3PA(vcnter).ToString & "   "
                End If

                vFTFIN(vcnter) = vFTM(vcnter).ToString & "-" & vFTA(vcnter).ToString
                If vFTFIN(vcnter).Length = 5 Then
                    vFTFIN(vcnter) = vFTM(vcnter).ToString & "-" & vFTA(vcnter).ToString & "   "
                ElseIf vFTFIN(vcnter).Length = 3 Then
                    vFTFIN(vcnter) = " " & vFTM(vcnter).ToString & "-" & vFTA(vcnter).ToString & "    "
                Else
                    vFTFIN(vcnter) = " " & vFTM(vcnter).ToString & "-" & vFTA(vcnter).ToString & "   "
                End If

                vREBFIN(vcnter) = vREB(vcnter).ToString
                ' Rebounds fill 4 characters under "RB  ": 5 becomes " 5  " and 12 becomes "12  ".
                ' Assists, turnovers and fouls use the same rule.
                If vREBFIN(vcnter).Length = 1 Then vREBFIN(vcnter) = " " & vREB(vcnter).ToString & "  " Else vREBFIN(vcnter) = vREB(vcnter).ToString & "  "

                vASTFIN(vcnter) = vAST(vcnter).ToString
                If vASTFIN(vcnter).Length = 1 Then vASTFIN(vcnter) = " " & vAST(vcnter).ToString & "  " Else vASTFIN(vcnter) = vAST(vcnter).ToString & "  "

                vSTLFIN(vcnter) = vSTL(vcnter).ToString
                ' Steals and blocks fill 5 characters to match the wider "STL  " and "BLK  "
                ' headers: 2 becomes " 2   " and 10 becomes "10   ".
                If vSTLFIN(vcnter).Length = 1 Then vSTLFIN(vcnter) = " " & vSTL(vcnter).ToString & "   " Else vSTLFIN(vcnter) = vSTL(vcnter).ToString & "   "

                vBLKFIN(vcnter) = vBLK(vcnter).ToString
                If vBLKFIN(vcnter).Length = 1 Then vBLKFIN(vcnter) = " " & vBLK(vcnter).ToString & "   " Else vBLKFIN(vcnter) = vBLK(vcnter).ToString & "   "

                vTOFIN(vcnter) = vTO(vcnter).ToString
                If vTOFIN(vcnter).Length = 1 Then vTOFIN(vcnter) = " " & vTO(vcnter).ToString & "  " Else vTOFIN(vcnter) = vTO(vcnter).ToString & "  "

                vPFFIN(vcnter) = vPF(vcnter).ToString
                If vPFFIN(vcnter).Length = 1 Then vPFFIN(vcnter) = " " & vPF(vcnter).ToString & "  " Else vPFFIN(vcnter) = vPF(vcnter).ToString & "  "

                vPOINTSFIN(vcnter) = vpoints(vcnter).ToString
                ' Points are right-aligned in 3 characters for 1 or 2 digits: 7 becomes "  7" and
                ' 24 becomes " 24". Three-digit totals become 4 characters.
                If vPOINTSFIN(vcnter).Length = 1 Then vPOINTSFIN(vcnter) = "  " & vpoints(vcnter).ToString Else vPOINTSFIN(vcnter) = " " & vpoints(vcnter).ToString


                ' The columns are joined in the same order as the header line, so the padding
                ' above is what keeps each value under its header.
                objWriter.WriteLine(vrosterprint & vminutesFIN(vcnter) & vFGFIN(vcnter) & v3PFIN(vcnter) & vFTFIN(vcnter) & _
                vREBFIN(vcnter) & vASTFIN(vcnter) & vSTLFIN(vcnter) & vBLKFIN(vcnter) & vTOFIN(vcnter) & vPFFIN(vcnter) & _
                vPOINTSFIN(vcnter))

                vcnter = vcnter + 1
            End While


            objWriter.WriteLine(" ")
            objWriter.WriteLine("                        MIN  FGM-A   3PM-A   FTM-A   RB  AS  STL  BLK  TO  PF  PTS")
            objWriter.WriteLine("         " & hraw(1) & "          " & vbTab & "---  -----   -----   -----   --  --  ---  ---  --  --  ---")

            Dim hcnter As Integer
            Dim hrosterprint As String

            hcnter = 0

            ' Home rows follow the same 12-row layout and padding rules as the visitor rows, but
            ' read from Hometeam and the h-prefixed arrays.
            While (hcnter <> 12)

                hrosterprint = ""

                If Hometeam.Item(1, hcnter).Value.ToString.Length < 3 Then
                    hrosterprint = hrosterprint.PadLeft(24, " ")

                Else
                    Dim hnametrunc As String = Hometeam.Item(1, hcnter).Value
                    If hnametrunc.Length > 20 Then hnametrunc = hnametrunc.Substring(0, 20)
                    hrosterprint = (hnametrunc & hstarterID(hcnter)).PadRight(24, " ")
                End If


                hminutesFIN(hcnter) = hminutes(hcnter).ToString
                If hminutesFIN(hcnter).Length = 1 Then
                    hminutesFIN(hcnter) = "  " & hminutes(hcnter) & "  "
                ElseIf hminutesFIN(hcnter).Length = 2 Then
                    hminutesFIN(hcnter) = " " & hminutes(hcnter) & "  "
                Else
                    hminutesFIN(hcnter) = " " & hminutes(hcnter) & " "
                End If

                hFGFIN(hcnter) = hFGM(hcnter).ToString & "-" & hFGA(hcnter).ToString
                If hFGFIN(hcnter).Length = 5 Then
                    hFGFIN(hcnter) = hFGM(hcnter).ToString & "-" & hFGA(hcnter).ToString & "   "
                ElseIf hFGFIN(hcnter).Length = 3 Then
                    hFGFIN(hcnter) = " " & hFGM(hcnter).ToString & "-" & hFGA(hcnter).ToString & "    "
                Else
                    hFGFIN(hcnter) = " " & hFGM(hcnter).ToString & "-" & hFGA(hcnter).ToString & "   "
                End If

                h3PFIN(hcnter) = h3PM(hcnter).ToString & "-" & h3PA(hcnter).ToString
                If h3PFIN(hcnter).Length = 5 Then
                    h3PFIN(hcnter) = h3PM(hcnter).ToString & "-" & h3PA(hcnter).ToString & "   "
                ElseIf h3PFIN(hcnter).Length = 3 Then
                    h3PFIN(hcnter) = " " & h3PM(hcnter).ToString & "-" & h3PA(hcnter).ToString & "    "
                Else
                    h3PFIN(hcnter) = " " & h3PM(hcnter).ToString & "-" & h3PA(hcnter).ToString & "   "
                End If

                hFTFIN(hcnter) = hFTM(hcnter).ToString & "-" & hFTA(hcnter).ToString
                If hFTFIN(hcnter).Length = 5 Then
                    hFTFIN(hcnter) = hFTM(hcnter).ToString & "-" & hFTA(hcnter).ToString & "   "
                ElseIf hFTFIN(hcnter).Length = 3 Then
                    hFTFIN(hcnter) = " " & hFTM(hcnter).ToString & "-" & hFTA(hcnter).ToString & "    "
                Else
                    hFTFIN(hcnter) = " " & hFTM(hcnter).ToString & "-" & hFTA(hcnter).ToString & "   "
                End If

                hREBFIN(hcnter) = hREB(hcnter).ToString
                If hREBFIN(hcnter).Length = 1 Then hREBFIN(hcnter) = " " & hREB(hcnter).ToString & "  " Else hREBFIN(hcnter) = hREB(hcnter).ToString & "  "

                hASTFIN(hcnter) = hAST(hcnter).ToString
                If hASTFIN(hcnter).Length = 1 Then hASTFIN(hcnter) = " " & hAST(hcnter).ToString & "  " Else hASTFIN(hcnter) = hAST(hcnter).ToString & "  "

                hSTLFIN(hcnter) = hSTL(hcnter).ToString
                If hSTLFIN(hcnter).Length = 1 Then hSTLFIN(hcnter) = " " & hSTL(hcnter).ToString & "   " Else hSTLFIN(hcnter) = hSTL(hcnter).ToString & "   "

                hBLKFIN(hcnter) = hBLK(hcnter).ToString
                If hBLKFIN(hcnter).Length = 1 Then hBLKFIN(hcnter) = " " & hBLK(hcnter).ToString & "   " Else hBLKFIN(hcnter) = hBLK(hcnter).ToString & "   "

                hTOFIN(hcnter) = hTO(hcnter).ToString
                If hTOFIN(hcnter).Length = 1 Then hTOFIN(hcnter) = " " & hTO(hcnter).ToString & "  " Else hTOFIN(hcnter) = hTO(hcnter).ToString & "  "

                hPFFIN(hcnter) = hPF(hcnter).ToString
                If hPFFIN(hcnter).Length = 1 Then hPFFIN(hcnter) = " " & hPF(hcnter).ToString & "  " Else hPFFIN(hcnter) = hPF(hcnter).ToString & "  "

                hPOINTSFIN(hcnter) = hpoints(hcnter).ToString
                If hPOINTSFIN(hcnter).Length = 1 Then hPOINTSFIN(hcnter) = "  " & hpoints(hcnter).ToString Else hPOINTSFIN(hcnter) = " " & hpoints(hcnter).ToString


                objWriter.WriteLine(hrosterprint & hminutesFIN(hcnter) & hFGFIN(hcnter) & h3PFIN(hcnter) & hFTFIN(hcnter) & _
                hREBFIN(hcnter) & hASTFIN(hcnter) & hSTLFIN(hcnter) & hBLKFIN(hcnter) & hTOFIN(hcnter) & hPFFIN(hcnter) & _
                hPOINTSFIN(hcnter))

                hcnter = hcnter + 1
            End While


            hcnter = 0


            objWriter.WriteLine(" ")
            ' The log is written exactly as it appears in pxpbox, so each line keeps the score
            ' spacing set when it was appended.
            objWriter.WriteLine("FULL PLAY-BY-PLAY")
            objWriter.WriteLine("-----------------")
            objWriter.Write(pxpbox.Text)

            ' The folder is remembered only after every section has been written, so a failed save
            ' leaves the previous starting folder in the setting.
            j = System.IO.Path.GetDirectoryName(saveFileDialog1.FileName)
            My.Settings.InitialSaveStats = j
            objWriter.Close()
        Catch myError As Exception
            MessageBox.Show("The stats could not be saved: " & myError.Message, "Save Game Stats", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If objWriter IsNot Nothing Then
                objWriter.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Visitor 20-second timeout. The steps match vfullTO_Click, except that it reduces the
    ''' 20-second count and marks a 20-second timeout as active.
    ''' </summary>
    Private Sub v20TO_Click(sender As System.Object, e As System.EventArgs) Handles v20TO.Click
        vsubnow.Text = "SUB NOW."
        hsubnow.Text = "SUB NOW."
        If CheckDead.Checked = True Then
            Timer1.Enabled = False
            ROLLBUTTON.Enabled = True
        End If

        SoundIs = "whistle"
        play_sound()

        v20TOs = v20TOs - 1
        vtol = vfullTOs + v20TOs

        ' The board again shows the total left of both kinds, for example 1 full + 0 twenty-second
        ' = 1.
        vtolboard.Text = vfullTOs + v20TOs
        vtolboard.Refresh()
        vfullTO.Enabled = False
        v20TO.Enabled = False
        If v20TOs = 0 Then
            v20TO.Visible = False
        End If
        pxp.Text = "The " & vraw(0) & " have called a 20-second timeout. [Only one sub per team allowed]"
        ballhandler = ""
        pxp.Refresh()
        vsubnow.Visible = True
        hsubnow.Visible = True
        ' active20 is set only by the 20-second handlers, never by the full-timeout ones, and the
        ' play text warns that each team may make only one sub.
        active20 = True

        score_length = vscore & hscore
        If score_length.Length = 2 Then
            pxpbox_spacer = "      "
        ElseIf score_length.Length = 3 Then
            pxpbox_spacer = "     "
        ElseIf score_length.Length = 4 Then
            pxpbox_spacer = "    "
        ElseIf score_length.Length = 5 Then
            pxpbox_spacer = "   "
        ElseIf score_length.Length = 6 Then
            pxpbox_spacer = "  "
        End If
        If pxp.Text <> dupepxp Then pxpbox.AppendText(Environment.NewLine & "(" & quarter & ") " & _
            Clock.Text & "   " & vscore & "-" & hscore & pxpbox_spacer & pxp.Text) : pxpbox.Refresh()
        dupepxp = pxp.Text
    End Sub

    ''' <summary>
    ''' Home 20-second timeout, the mirror of v20TO_Click using the home count, board, buttons and
    ''' name.
    ''' </summary>
    Private Sub h20TO_Click(sender As System.Object, e As System.EventArgs) Handles h20TO.Click
        vsubnow.Text = "SUB NOW."
        hsubnow.Text = "SUB NOW."
        If CheckDead.Checked = True Then
            Timer1.Enabled = False
            ROLLBUTTON.Enabled = True
        End If

        SoundIs = "whistle"
        play_sound()

        h20TOs = h20TOs - 1
        htol = hfullTOs + h20TOs

        htolboard.Text = hfullTOs + h20TOs
        htolboard.Refresh()
        hfullTO.Enabled = False
        h20TO.Enabled = False
        If h20TOs = 0 Then
            h20TO.Visible = False
        End If
        pxp.Text = "The " & hraw(0) & " have called a 20-second timeout. [Only one sub per team allowed]"
        ballhandler = ""
        pxp.Refresh()
        vsubnow.Visible = True
        hsubnow.Visible = True
        active20 = True

        score_length = vscore & hscore
        If score_length.Length = 2 Then
            pxpbox_spacer = "      "
        ElseIf score_length.Length = 3 Then
            pxpbox_spacer = "     "
        ElseIf score_length.Length = 4 Then
            pxpbox_spacer = "    "
        ElseIf score_length.Length = 5 Then
            pxpbox_spacer = "   "
        ElseIf score_length.Length = 6 Then
            pxpbox_spacer = "  "
        End If
        If pxp.Text <> dupepxp Then pxpbox.AppendText(Environment.NewLine & "(" & quarter & ") " & _
            Clock.Text & "   " & vscore & "-" & hscore & pxpbox_spacer & pxp.Text) : pxpbox.Refresh()
        dupepxp = pxp.Text
    End Sub

    ''' <summary>
    ''' Flips the Sound flag, and the button text always shows the state just selected.
    ''' </summary>
    Private Sub gamesoundbutton_Click(sender As System.Object, e As System.EventArgs) Handles gamesoundbutton.Click
        If Sound = False Then
            Sound = True
            gamesoundbutton.Text = "SOUND ON"
        Else
            Sound = False
            gamesoundbutton.Text = "SOUND OFF"
        End If
    End Sub
End Class
