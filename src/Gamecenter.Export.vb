' Writes both teams' per-player box scores to a CSV file the user picks. The export button handler
' asks for a path, then recomputes the games-started and games-played flags for all twelve slots
' of each side from the minutes and starter-ID arrays. It then writes one header plus twelve rows
' from the v arrays, followed by the same block from the h arrays. Every row reads the form's
' shared per-player arrays at the same slot index, so those arrays need at least twelve entries
' and vraw/hraw at least 144. After a successful write, the chosen folder becomes the dialog's
' starting folder for the next export.
Imports System.Drawing.Drawing2D
Imports System.IO

Partial Public Class Gamecenter
    Inherits Form

    ''' <summary>
    ''' All data comes from the form's shared arrays. The only state this handler changes is the
    ''' played/started flag arrays and the saved folder setting.
    ''' </summary>
    Private Sub exportButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles exportButton.Click
        Dim sfd As New SaveFileDialog()
        ' The dialog opens in the folder of the last successful export, because the setting is
        ' updated after the rows are written.
        sfd.InitialDirectory = My.Settings.InitialSaveCSV
        sfd.Title = "Export Player Stats"
        ' The suggested name joins the two vraw(1)/hraw(1) values with the scores. For example,
        ' scores of 88 and 91 give "EXPORT <v> 88 <h> 91".
        sfd.FileName = "EXPORT " + vraw(1) + " " + vscore.ToString + " " + hraw(1) + " " + hscore.ToString
        sfd.Filter = "CSV Files (*.csv)|*.csv"
        ' Cancelling returns before any flags are recomputed or any file is opened.
        If sfd.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        ' The twelve slots 0 to 11 match the twelve rows written per team. The flags are rebuilt
        ' on every export, so they always reflect the current minutes and starter IDs.
        For i = 0 To 11
            ' Any positive minutes count as a game played. Zero or negative minutes give 0, so a
            ' slot with 12 minutes gets GP 1 and a slot with 0 gets GP 0.
            If vminutes(i) > 0 Then
                vplayed(i) = 1
            Else
                vplayed(i) = 0
            End If
            ' Four spaces mark an empty starter slot. Any other starter ID, including one of a
            ' different length, records a start.
            If vstarterID(i) <> "    " Then
                vstarted(i) = 1
            Else
                vstarted(i) = 0
            End If
            If hminutes(i) > 0 Then
                hplayed(i) = 1
            Else
                hplayed(i) = 0
            End If
            If hstarterID(i) <> "    " Then
                hstarted(i) = 1
            Else
                hstarted(i) = 0
            End If
        Next
        Dim writer As StreamWriter = Nothing
        Try
            ' Opening the writer on the path creates the file or truncates an existing one. The
            ' dialog's overwrite prompt is the only confirmation.
            writer = New StreamWriter(sfd.FileName)
            ' Each line reaches the file as soon as it is written. If an exception occurs midway,
            ' the rows written before it stay in the file.
            writer.AutoFlush = True

            ' The header has a blank first cell for the repeated vraw(1)/hraw(1) column, then 17
            ' named columns. The trailing comma adds an empty last field, giving 19 fields, the
            ' same count as each data row.
            writer.WriteLine(" ,NAME,GS,GP,MIN,FGM,FGA,3PM,3PA,FTM,FTA,REB,AST,STL,BLK,TO,PF,PTS,")
            ' Each row repeats vraw(1) in the first column. The name comes from vraw(22 + 11 ×
            ' slot), so slot 0 reads vraw(22) and slot 3 reads vraw(55). The stat values must stay
            ' in the header's column order, with GS taken from started and GP from played.
            writer.WriteLine(vraw(1) & "," & vraw(22) & "," & vstarted(0) & "," & vplayed(0) & "," & vminutes(0) & "," & vFGM(0) & "," & vFGA(0) & "," & v3PM(0) & "," & v3PA(0) & "," & vFTM(0) & "," & vFTA(0) & "," & vREB(0) & "," & vAST(0) & "," & vSTL(0) & "," & vBLK(0) & "," & vTO(0) & "," & vPF(0) & "," & vpoints(0) & ",")
            writer.WriteLine(vraw(1) & "," & vraw(33) & "," & vstarted(1) & "," & vplayed(1) & "," & vminutes(1) & "," & vFGM(1) & "," & vFGA(1) & "," & v3PM(1) & "," & v3PA(1) & "," & vFTM(1) & "," & vFTA(1) & "," & vREB(1) & "," & vAST(1) & "," & vSTL(1) & "," & vBLK(1) & "," & vTO(1) & "," & vPF(1) & "," & vpoints(1) & ",")
            writer.WriteLine(vraw(1) & "," & vraw(44) & "," & vstarted(2) & "," & vplayed(2) & "," & vminutes(2) & "," & vFGM(2) & "," & vFGA(2) & "," & v3PM(2) & "," & v3PA(2) & "," & vFTM(2) & "," & vFTA(2) & "," & vREB(2) & "," & vAST(2) & "," & vSTL(2) & "," & vBLK(2) & "," & vTO(2) & "," & vPF(2) & "," & vpoints(2) & ",")
            writer.WriteLine(vraw(1) & "," & vraw(55) & "," & vstarted(3) & "," & vplayed(3) & "," & vminutes(3) & "," & vFGM(3) & "," & vFGA(3) & "," & v3PM(3) & "," & v3PA(3) & "," & vFTM(3) & "," & vFTA(3) & "," & vREB(3) & "," & vAST(3) & "," & vSTL(3) & "," & vBLK(3) & "," & vTO(3) & "," & vPF(3) & "," & vpoints(3) & ",")
            writer.WriteLine(vraw(1) & "," & vraw(66) & "," & vstarted(4) & "," & vplayed(4) & "," & vminutes(4) & "," & vFGM(4) & "," & vFGA(4) & "," & v3PM(4) & "," & v3PA(4) & "," & vFTM(4) & "," & vFTA(4) & "," & vREB(4) & "," & vAST(4) & "," & vSTL(4) & "," & vBLK(4) & "," & vTO(4) & "," & vPF(4) & "," & vpoints(4) & ",")
            writer.WriteLine(vraw(1) & "," & vraw(77) & "," & vstarted(5) & "," & vplayed(5) & "," & vminutes(5) & "," & vFGM(5) & "," & vFGA(5) & "," & v3PM(5) & "," & v3PA(5) & "," & vFTM(5) & "," & vFTA(5) & "," & vREB(5) & "," & vAST(5) & "," & vSTL(5) & "," & vBLK(5) & "," & vTO(5) & "," & vPF(5) & "," & vpoints(5) & ",")
            writer.WriteLine(vraw(1) & "," & vraw(88) & "," & vstarted(6) & "," & vplayed(6) & "," & vminutes(6) & "," & vFGM(6) & "," & vFGA(6) & "," & v3PM(6) & "," & v3PA(6) & "," & vFTM(6) & "," & vFTA(6) & "," & vREB(6) & "," & vAST(6) & "," & vSTL(6) & "," & vBLK(6) & "," & vTO(6) & "," & vPF(6) & "," & vpoints(6) & ",")
            writer.WriteLine(vraw(1) & "," & vraw(99) & "," & vstarted(7) & "," & vplayed(7) & "," & vminutes(7) & "," & vFGM(7) & "," & vFGA(7) & "," & v3PM(7) & "," & v3PA(7) & "," & vFTM(7) & "," & vFTA(7) & "," & vREB(7) & "," & vAST(7) & "," & vSTL(7) & "," & vBLK(7) & "," & vTO(7) & "," & vPF(7) & "," & vpoints(7) & ",")
            writer.WriteLine(vraw(1) & "," & vraw(110) & "," & vstarted(8) & "," & vplayed(8) & "," & vminutes(8) & "," & vFGM(8) & "," & vFGA(8) & "," & v3PM(8) & "," & v3PA(8) & "," & vFTM(8) & "," & vFTA(8) & "," & vREB(8) & "," & vAST(8) & "," & vSTL(8) & "," & vBLK(8) & "," & vTO(8) & "," & vPF(8) & "," & vpoints(8) & ",")
            writer.WriteLine(vraw(1) & "," & vraw(121) & "," & vstarted(9) & "," & vplayed(9) & "," & vminutes(9) & "," & vFGM(9) & "," & vFGA(9) & "," & v3PM(9) & "," & v3PA(9) & "," & vFTM(9) & "," & vFTA(9) & "," & vREB(9) & "," & vAST(9) & "," & vSTL(9) & "," & vBLK(9) & "," & vTO(9) & "," & vPF(9) & "," & vpoints(9) & ",")
            writer.WriteLine(vraw(1) & "," & vraw(132) & "," & vstarted(10) & "," & vplayed(10) & "," & vminutes(10) & "," & vFGM(10) & "," & vFGA(10) & "," & v3PM(10) & "," & v3PA(10) & "," & vFTM(10) & "," & vFTA(10) & "," & vREB(10) & "," & vAST(10) & "," & vSTL(10) & "," & vBLK(10) & "," & vTO(10) & "," & vPF(10) & "," & vpoints(10) & ",")
            ' Slot 11 reads vraw(143), the highest index this method touches.
            writer.WriteLine(vraw(1) & "," & vraw(143) & "," & vstarted(11) & "," & vplayed(11) & "," & vminutes(11) & "," & vFGM(11) & "," & vFGA(11) & "," & v3PM(11) & "," & v3PA(11) & "," & vFTM(11) & "," & vFTA(11) & "," & vREB(11) & "," & vAST(11) & "," & vSTL(11) & "," & vBLK(11) & "," & vTO(11) & "," & vPF(11) & "," & vpoints(11) & ",")

            ' The header is repeated so the h block has its own column labels.
            writer.WriteLine(" ,NAME,GS,GP,MIN,FGM,FGA,3PM,3PA,FTM,FTA,REB,AST,STL,BLK,TO,PF,PTS,")
            ' The h block uses the same layout and index pattern as the v block, with names at
            ' hraw(22 + 11 × slot).
            writer.WriteLine(hraw(1) & "," & hraw(22) & "," & hstarted(0) & "," & hplayed(0) & "," & hminutes(0) & "," & hFGM(0) & "," & hFGA(0) & "," & h3PM(0) & "," & h3PA(0) & "," & hFTM(0) & "," & hFTA(0) & "," & hREB(0) & "," & hAST(0) & "," & hSTL(0) & "," & hBLK(0) & "," & hTO(0) & "," & hPF(0) & "," & hpoints(0) & ",")
            writer.WriteLine(hraw(1) & "," & hraw(33) & "," & hstarted(1) & "," & hplayed(1) & "," & hminutes(1) & "," & hFGM(1) & "," & hFGA(1) & "," & h3PM(1) & "," & h3PA(1) & "," & hFTM(1) & "," & hFTA(1) & "," & hREB(1) & "," & hAST(1) & "," & hSTL(1) & "," & hBLK(1) & "," & hTO(1) & "," & hPF(1) & "," & hpoints(1) & ",")
            writer.WriteLine(hraw(1) & "," & hraw(44) & "," & hstarted(2) & "," & hplayed(2) & "," & hminutes(2) & "," & hFGM(2) & "," & hFGA(2) & "," & h3PM(2) & "," & h3PA(2) & "," & hFTM(2) & "," & hFTA(2) & "," & hREB(2) & "," & hAST(2) & "," & hSTL(2) & "," & hBLK(2) & "," & hTO(2) & "," & hPF(2) & "," & hpoints(2) & ",")
            writer.WriteLine(hraw(1) & "," & hraw(55) & "," & hstarted(3) & "," & hplayed(3) & "," & hminutes(3) & "," & hFGM(3) & "," & hFGA(3) & "," & h3PM(3) & "," & h3PA(3) & "," & hFTM(3) & "," & hFTA(3) & "," & hREB(3) & "," & hAST(3) & "," & hSTL(3) & "," & hBLK(3) & "," & hTO(3) & "," & hPF(3) & "," & hpoints(3) & ",")
            writer.WriteLine(hraw(1) & "," & hraw(66) & "," & hstarted(4) & "," & hplayed(4) & "," & hminutes(4) & "," & hFGM(4) & "," & hFGA(4) & "," & h3PM(4) & "," & h3PA(4) & "," & hFTM(4) & "," & hFTA(4) & "," & hREB(4) & "," & hAST(4) & "," & hSTL(4) & "," & hBLK(4) & "," & hTO(4) & "," & hPF(4) & "," & hpoints(4) & ",")
            writer.WriteLine(hraw(1) & "," & hraw(77) & "," & hstarted(5) & "," & hplayed(5) & "," & hminutes(5) & "," & hFGM(5) & "," & hFGA(5) & "," & h3PM(5) & "," & h3PA(5) & "," & hFTM(5) & "," & hFTA(5) & "," & hREB(5) & "," & hAST(5) & "," & hSTL(5) & "," & hBLK(5) & "," & hTO(5) & "," & hPF(5) & "," & hpoints(5) & ",")
            writer.WriteLine(hraw(1) & "," & hraw(88) & "," & hstarted(6) & "," & hplayed(6) & "," & hminutes(6) & "," & hFGM(6) & "," & hFGA(6) & "," & h3PM(6) & "," & h3PA(6) & "," & hFTM(6) & "," & hFTA(6) & "," & hREB(6) & "," & hAST(6) & "," & hSTL(6) & "," & hBLK(6) & "," & hTO(6) & "," & hPF(6) & "," & hpoints(6) & ",")
            writer.WriteLine(hraw(1) & "," & hraw(99) & "," & hstarted(7) & "," & hplayed(7) & "," & hminutes(7) & "," & hFGM(7) & "," & hFGA(7) & "," & h3PM(7) & "," & h3PA(7) & "," & hFTM(7) & "," & hFTA(7) & "," & hREB(7) & "," & hAST(7) & "," & hSTL(7) & "," & hBLK(7) & "," & hTO(7) & "," & hPF(7) & "," & hpoints(7) & ",")
            writer.WriteLine(hraw(1) & "," & hraw(110) & "," & hstarted(8) & "," & hplayed(8) & "," & hminutes(8) & "," & hFGM(8) & "," & hFGA(8) & "," & h3PM(8) & "," & h3PA(8) & "," & hFTM(8) & "," & hFTA(8) & "," & hREB(8) & "," & hAST(8) & "," & hSTL(8) & "," & hBLK(8) & "," & hTO(8) & "," & hPF(8) & "," & hpoints(8) & ",")
            writer.WriteLine(hraw(1) & "," & hraw(121) & "," & hstarted(9) & "," & hplayed(9) & "," & hminutes(9) & "," & hFGM(9) & "," & hFGA(9) & "," & h3PM(9) & "," & h3PA(9) & "," & hFTM(9) & "," & hFTA(9) & "," & hREB(9) & "," & hAST(9) & "," & hSTL(9) & "," & hBLK(9) & "," & hTO(9) & "," & hPF(9) & "," & hpoints(9) & ",")
            writer.WriteLine(hraw(1) & "," & hraw(132) & "," & hstarted(10) & "," & hplayed(10) & "," & hminutes(10) & "," & hFGM(10) & "," & hFGA(10) & "," & h3PM(10) & "," & h3PA(10) & "," & hFTM(10) & "," & hFTA(10) & "," & hREB(10) & "," & hAST(10) & "," & hSTL(10) & "," & hBLK(10) & "," & hTO(10) & "," & hPF(10) & "," & hpoints(10) & ",")
            ' This is the final data row. The file always ends up with 26 lines: two headers and
            ' 24 player rows.
            writer.WriteLine(hraw(1) & "," & hraw(143) & "," & hstarted(11) & "," & hplayed(11) & "," & hminutes(11) & "," & hFGM(11) & "," & hFGA(11) & "," & h3PM(11) & "," & h3PA(11) & "," & hFTM(11) & "," & hFTA(11) & "," & hREB(11) & "," & hAST(11) & "," & hSTL(11) & "," & hBLK(11) & "," & hTO(11) & "," & hPF(11) & "," & hpoints(11) & ",")

            'Save the new folder as the initial directory
            Dim newFolder As String = Path.GetDirectoryName(sfd.FileName)
            ' This line runs only after all 26 lines were written without error, so a failed
            ' export keeps the previous starting folder.
            My.Settings.InitialSaveCSV = newFolder

            ' Closing here releases the file before the Finally block runs.
            writer.Close()
        Catch ex As Exception
            ' Any failure while opening or writing lands here. The partial file stays on disk and
            ' the folder setting is left unchanged.
            MessageBox.Show("Export did not complete: " & ex.Message, "Export Player Stats", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The writer is still Nothing if its constructor threw, for example when the path
            ' cannot be opened. Calling Close on a StreamWriter that is already closed has no
            ' further effect.
            If writer IsNot Nothing Then
                writer.Close()
            End If
        End Try
    End Sub
End Class
