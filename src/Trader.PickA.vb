' Lets a double-click on the visitor grid select a player as the A side of a trade, or clear that
' selection. The handler repaints the first column of the first twelve rows using two colour
' triples from vraw, and marks the chosen row by swapping those triples. It then copies that row's
' stats into the A_ fields. Next it sets AtradeREADY and the enabled state of the copy, paste and
' trade buttons from both sides' flags. TRADE is enabled only when AtradeREADY and BtradeREADY are
' both true, so whatever sets BtradeREADY decides, together with this handler, when a trade is
' allowed.
Partial Class Trader
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works as a toggle: double-clicking the highlighted row clears the A selection, and
    ''' double-clicking any other row moves the selection there. The row's colour is the only thing
    ''' this handler checks to tell whether it is selected; A_linenumber is written here but never
    ''' compared.
    ''' </summary>
    Private Sub visitorteam_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Visitorteam.CellDoubleClick
        ' The row comes from e, so the toggle and stat reads act on the row that was
        ' double-clicked. A header double-click has no row and is ignored.
        Dim num = e.RowIndex
        If num < 0 Then Exit Sub
        ' Any double-click cancels a pending A-side copy, in both branches, before the selection
        ' changes.
        A_CopyACTIVE = False
        ' A row counts as selected when its first cell has background vraw(4..6), which is the
        ' text colour of unselected rows. Example: row 3 is highlighted and is double-clicked
        ' again, so the colours match and the selection is cleared. If row 5 is double-clicked
        ' instead, the else branch moves the highlight. Color.FromArgb throws if any vraw entry
        ' used here is outside 0 to 255.
        If Visitorteam.Item(0, num).Style.BackColor = Color.FromArgb(vraw(4), vraw(5), vraw(6)) Then
            ' Resets column 0 of rows 0 to 11 to the unselected scheme: background vraw(7..9),
            ' text vraw(4..6). The selection colours get the same values, so the grid's own
            ' selection highlight does not hide the scheme. The row count is fixed at twelve here
            ' rather than taken from the grid.
            Visitorteam.Item(0, 0).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 0).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 0).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 0).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 1).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 1).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 1).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 1).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 2).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 2).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 2).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 2).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 3).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 3).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 3).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 3).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 4).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 4).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 4).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 4).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 5).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 5).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 5).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 5).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 6).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 6).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 6).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 6).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 7).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 7).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 7).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 7).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 8).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 8).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 8).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 8).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 9).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 9).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 9).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 9).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 10).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 10).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 10).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 10).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 11).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 11).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 11).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 11).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            ' Clearing the selection withdraws the A side. The A_ stat fields keep their old
            ' values, but AtradeREADY false keeps TRADE disabled by the check at the end, and copy
            ' and both pastes are switched off.
            AtradeREADY = False
            TRADE.Enabled = False
            A_Copy.Enabled = False
            A_PASTE.Enabled = False
            B_PASTE.Enabled = False
        Else
            ' This is the same twelve-row reset as in the first branch. It removes the highlight
            ' from whichever row held it before the new row is painted, so two rows never look
            ' selected at once.
            Visitorteam.Item(0, 0).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 0).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 0).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 0).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 1).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 1).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 1).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 1).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 2).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 2).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 2).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 2).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 3).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 3).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 3).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 3).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 4).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 4).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 4).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 4).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 5).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 5).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 5).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 5).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 6).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 6).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 6).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 6).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 7).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 7).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 7).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 7).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 8).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 8).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 8).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 8).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 9).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 9).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 9).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 9).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 10).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 10).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 10).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 10).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 11).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 11).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, 11).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, 11).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))


            ' Paints the chosen row with the two triples swapped. This is exactly the background
            ' the test at the top of the handler recognises as selected on the next double-click.
            Visitorteam.Item(0, num).Style.BackColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, num).Style.ForeColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam.Item(0, num).Style.SelectionBackColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam.Item(0, num).Style.SelectionForeColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))

            ' Copies the player's values into the A_ variables by fixed column index: 0 and 1 go
            ' to name and position, column 2 is not read, and columns 3 to 14 map in order to
            ' A_ppg through A_WT. Reordering or inserting grid columns would change which value
            ' lands in each field.
            A_name = Visitorteam.CurrentRow.Cells(0).Value
            A_pos = Visitorteam.CurrentRow.Cells(1).Value
            A_ppg = Visitorteam.CurrentRow.Cells(3).Value
            A_2pt = Visitorteam.CurrentRow.Cells(4).Value
            A_3pt = Visitorteam.CurrentRow.Cells(5).Value
            A_FT = Visitorteam.CurrentRow.Cells(6).Value
            A_RPG = Visitorteam.CurrentRow.Cells(7).Value
            A_BPG = Visitorteam.CurrentRow.Cells(8).Value
            A_SPG = Visitorteam.CurrentRow.Cells(9).Value
            A_DEF = Visitorteam.CurrentRow.Cells(10).Value
            A_FPG = Visitorteam.CurrentRow.Cells(11).Value
            A_APG = Visitorteam.CurrentRow.Cells(12).Value
            A_HT = Visitorteam.CurrentRow.Cells(13).Value
            A_WT = Visitorteam.CurrentRow.Cells(14).Value
            ' Keeps the grid row index of the A player alongside its stats.
            A_linenumber = num
            ' Marks the A side as ready and enables copying it. B_PASTE is turned off, while
            ' A_PASTE follows B_CopyACTIVE, so pasting onto A is offered only when a B-side copy
            ' is pending.
            AtradeREADY = True
            A_Copy.Enabled = True
            B_PASTE.Enabled = False
            If B_CopyACTIVE = True Then
                A_PASTE.Enabled = True
            Else
                A_PASTE.Enabled = False
            End If
        End If
        ' Runs after either branch, so TRADE always reflects both sides' current flags. Example:
        ' selecting A here while BtradeREADY is already true enables TRADE. Clearing A, or having
        ' no B side chosen yet, leaves it disabled.
        If AtradeREADY = True And BtradeREADY = True Then
            TRADE.Enabled = True
        Else
            TRADE.Enabled = False
        End If
    End Sub

End Class
