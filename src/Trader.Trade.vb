' Swaps two players between the visitor and home rosters shown in two grids, after the user
' confirms in a message box. The A_ and B_ fields hold each player's name, position and statistics
' and are read, not refreshed, so they must already be filled before the click. A_linenumber picks
' the visitor row and B_linenumber the home row, and each row is overwritten with the other
' player's values. The handler then repaints the name column of both grids in each team's colors,
' clears the ready flags and disables the copy, paste and trade buttons.
Partial Public Class Trader
    Inherits Form

    ''' <summary>
    ''' Does nothing unless the dialog returns Yes, so a No click leaves both grids, flags and
    ''' buttons exactly as they were. Every step after that runs in order with no rollback: if an
    ''' index or color value is out of range, an exception stops the handler partway, and earlier
    ''' cell writes stay in the grids.
    ''' </summary>
    Private Sub TRADE_Click(sender As Object, e As EventArgs) Handles TRADE.Click
        ' The prompt text is built from A_name and B_name, so the user sees the two names that
        ' will be written, not whatever the grid rows show right now.
        If MsgBox("Are you sure you want to swap " & A_name & " and " & B_name & "?", MsgBoxStyle.YesNo, "PELNORIX Pro Basketball") = MsgBoxResult.Yes Then
            ' Both copy flags are cleared before any cell changes, so a completed trade ends any
            ' pending copy on either side.
            A_CopyACTIVE = False
            B_CopyACTIVE = False

            ' Visitorteam row A_linenumber gets player B's data in columns 0, 1 and 3 through 14.
            ' Column 2 is not assigned here and keeps its old value. For example, with
            ' A_linenumber = 3 and B_linenumber = 7, visitor row 3 takes B's values and home row 7
            ' takes A's. Both indexes must be valid rows, or Item throws
            ' ArgumentOutOfRangeException.
            Visitorteam.Item(0, A_linenumber).Value = B_name
            Visitorteam.Item(1, A_linenumber).Value = B_pos
            Visitorteam.Item(3, A_linenumber).Value = B_ppg
            Visitorteam.Item(4, A_linenumber).Value = B_2pt
            Visitorteam.Item(5, A_linenumber).Value = B_3pt
            Visitorteam.Item(6, A_linenumber).Value = B_FT
            Visitorteam.Item(7, A_linenumber).Value = B_RPG
            Visitorteam.Item(8, A_linenumber).Value = B_BPG
            Visitorteam.Item(9, A_linenumber).Value = B_SPG
            Visitorteam.Item(10, A_linenumber).Value = B_DEF
            Visitorteam.Item(11, A_linenumber).Value = B_FPG
            Visitorteam.Item(12, A_linenumber).Value = B_APG
            Visitorteam.Item(13, A_linenumber).Value = B_HT
            Visitorteam.Item(14, A_linenumber).Value = B_WT

            ' This is the mirror of the visitor block and uses the same column map, so the two
            ' blocks must change together if a column is added or moved.
            Hometeam.Item(0, B_linenumber).Value = A_name
            Hometeam.Item(1, B_linenumber).Value = A_pos
            Hometeam.Item(3, B_linenumber).Value = A_ppg
            Hometeam.Item(4, B_linenumber).Value = A_2pt
            Hometeam.Item(5, B_linenumber).Value = A_3pt
            Hometeam.Item(6, B_linenumber).Value = A_FT
            Hometeam.Item(7, B_linenumber).Value = A_RPG
            Hometeam.Item(8, B_linenumber).Value = A_BPG
            Hometeam.Item(9, B_linenumber).Value = A_SPG
            Hometeam.Item(10, B_linenumber).Value = A_DEF
            Hometeam.Item(11, B_linenumber).Value = A_FPG
            Hometeam.Item(12, B_linenumber).Value = A_APG
            Hometeam.Item(13, B_linenumber).Value = A_HT
            Hometeam.Item(14, B_linenumber).Value = A_WT

            ' Name cells in rows 0 through 11 of the home grid get their background from
            ' hraw(16..18) and their text from hraw(13..15), given as red, green and blue. For
            ' example, hraw(16..18) = 0, 0, 128 gives an opaque dark blue, because this FromArgb
            ' overload sets alpha to 255. Each value must be within 0 to 255, or FromArgb throws
            ' ArgumentException. The grid must also have at least 12 rows.
            Hometeam.Item(0, 0).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 0).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            ' The selection colors are set equal to the normal colors, so a selected name cell
            ' looks the same as an unselected one in the team colors.
            Hometeam.Item(0, 0).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 0).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 1).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 1).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 1).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 1).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 2).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 2).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 2).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 2).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 3).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 3).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 3).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 3).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 4).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 4).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 4).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 4).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 5).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 5).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 5).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 5).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 6).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 6).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 6).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 6).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 7).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 7).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 7).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 7).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 8).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 8).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 8).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 8).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 9).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 9).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 9).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 9).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 10).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 10).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 10).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 10).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 11).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 11).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 11).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 11).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            ' Clearing BtradeREADY together with the disabled buttons below returns the B side to
            ' its not-ready state.
            BtradeREADY = False

            ' All five buttons are disabled, so no copy, paste or trade can start from this form
            ' until other code enables them again.
            TRADE.Enabled = False
            A_Copy.Enabled = False
            A_PASTE.Enabled = False
            B_COPY.Enabled = False
            B_PASTE.Enabled = False

            ' The visitor grid's name cells in rows 0 through 11 take the same treatment, with the
            ' background from vraw(7..9) and the text from vraw(4..6). The same 0 to 255 range
            ' rule and 12-row minimum apply.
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

            ' Clearing AtradeREADY completes the reset, so after a trade both sides are not ready.
            AtradeREADY = False

            ' These assignments leave the same five buttons disabled at the end of the handler.
            TRADE.Enabled = False
            A_Copy.Enabled = False
            A_PASTE.Enabled = False
            B_COPY.Enabled = False
            B_PASTE.Enabled = False
        End If
    End Sub


End Class
