' Handles pasting the player held in the B-side fields over the visitor grid row picked for A,
' once the user confirms. It writes B's name, position and stat fields into the visitor row at
' A_linenumber. It then repaints column 0 of the first twelve rows in both grids with each team's
' stored colors. Finally it ends the trade round by clearing the copy and ready flags and
' disabling the five trade buttons. The handler reads the B_* values, A_linenumber, hraw and vraw,
' so those must hold usable values before A_PASTE is clicked.
Partial Public Class Trader
    Inherits Form

    ''' <summary>
    ''' Runs when A_PASTE is clicked. Every change sits inside the confirmation branch, so answering
    ''' No or closing the box leaves the grids, flags and buttons as they were.
    ''' </summary>
    Private Sub A_PASTE_Click(sender As Object, e As EventArgs) Handles A_PASTE.Click
        ' MsgBox returns a MsgBoxResult, which is compared with vbYes. The prompt is built from
        ' A_name and B_name before anything is overwritten, so it shows the name currently in the
        ' target row.
        If MsgBox("Are you sure you want to overwrite " & A_name & " with " & B_name & "? This cannot be un-done.", MsgBoxStyle.YesNo, "PELNORIX Pro Basketball") = vbYes Then
            ' Both copy flags are cleared first, so after a paste neither side is still marked as
            ' holding a copied player.
            A_CopyACTIVE = False
            B_CopyACTIVE = False

            ' The DataGridView indexer takes (column, row), so every write here lands in row
            ' A_linenumber. For example, with A_linenumber = 3, column 4 of row 3 gets B_2pt.
            ' Column 2 is never written and keeps whatever that row held. If A_linenumber is
            ' outside the grid's rows, the indexer throws before any cell changes.
            Visitorteam(0, A_linenumber).Value = B_name
            Visitorteam(1, A_linenumber).Value = B_pos
            ' From here each column takes one B_ field in order, from B_ppg in column 3 to B_WT in
            ' column 14. Each value is assigned as it is, so the cell receives whatever the B_
            ' field holds.
            Visitorteam(3, A_linenumber).Value = B_ppg
            Visitorteam(4, A_linenumber).Value = B_2pt
            Visitorteam(5, A_linenumber).Value = B_3pt
            Visitorteam(6, A_linenumber).Value = B_FT
            Visitorteam(7, A_linenumber).Value = B_RPG
            Visitorteam(8, A_linenumber).Value = B_BPG
            Visitorteam(9, A_linenumber).Value = B_SPG
            Visitorteam(10, A_linenumber).Value = B_DEF
            Visitorteam(11, A_linenumber).Value = B_FPG
            Visitorteam(12, A_linenumber).Value = B_APG
            Visitorteam(13, A_linenumber).Value = B_HT
            Visitorteam(14, A_linenumber).Value = B_WT

            ' Column 0 of Hometeam rows 0 through 11 gets the home colors: hraw(16), hraw(17) and
            ' hraw(18) are the red, green and blue of the background, and hraw(13) to hraw(15)
            ' give the text color. CInt throws on text that is not numeric, and Color.FromArgb
            ' throws ArgumentException for any component outside 0 to 255. Either failure would
            ' stop the handler with the visitor row already overwritten.
            Hometeam(0, 0).Style.BackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 0).Style.ForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))
            ' The selection colors are set equal to the normal ones, so a selected cell in this
            ' column looks no different from an unselected one.
            Hometeam(0, 0).Style.SelectionBackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 0).Style.SelectionForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))

            ' Each block repeats the same four assignments for the next row index. Covering more
            ' or fewer rows means adding or removing a block, since no loop drives them.
            Hometeam(0, 1).Style.BackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 1).Style.ForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))
            Hometeam(0, 1).Style.SelectionBackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 1).Style.SelectionForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))

            Hometeam(0, 2).Style.BackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 2).Style.ForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))
            Hometeam(0, 2).Style.SelectionBackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 2).Style.SelectionForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))

            Hometeam(0, 3).Style.BackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 3).Style.ForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))
            Hometeam(0, 3).Style.SelectionBackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 3).Style.SelectionForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))

            Hometeam(0, 4).Style.BackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 4).Style.ForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))
            Hometeam(0, 4).Style.SelectionBackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 4).Style.SelectionForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))

            Hometeam(0, 5).Style.BackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 5).Style.ForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))
            Hometeam(0, 5).Style.SelectionBackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 5).Style.SelectionForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))

            Hometeam(0, 6).Style.BackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 6).Style.ForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))
            Hometeam(0, 6).Style.SelectionBackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 6).Style.SelectionForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))

            Hometeam(0, 7).Style.BackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 7).Style.ForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))
            Hometeam(0, 7).Style.SelectionBackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 7).Style.SelectionForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))

            Hometeam(0, 8).Style.BackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 8).Style.ForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))
            Hometeam(0, 8).Style.SelectionBackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 8).Style.SelectionForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))

            Hometeam(0, 9).Style.BackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 9).Style.ForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))
            Hometeam(0, 9).Style.SelectionBackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 9).Style.SelectionForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))

            Hometeam(0, 10).Style.BackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 10).Style.ForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))
            Hometeam(0, 10).Style.SelectionBackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 10).Style.SelectionForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))

            Hometeam(0, 11).Style.BackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 11).Style.ForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))
            Hometeam(0, 11).Style.SelectionBackColor = Color.FromArgb(CInt(hraw(16)), CInt(hraw(17)), CInt(hraw(18)))
            Hometeam(0, 11).Style.SelectionForeColor = Color.FromArgb(CInt(hraw(13)), CInt(hraw(14)), CInt(hraw(15)))

            ' Clearing BtradeREADY along with disabling TRADE and the four copy and paste buttons
            ' stops any further paste or trade from this screen until those controls are enabled
            ' again.
            BtradeREADY = False
            TRADE.Enabled = False
            A_Copy.Enabled = False
            A_PASTE.Enabled = False
            B_COPY.Enabled = False
            B_PASTE.Enabled = False

            ' Visitor colors are read from different positions than the home ones: vraw(7) to
            ' vraw(9) for the background and vraw(4) to vraw(6) for the text. The same CInt and 0
            ' to 255 rules apply. The repaint covers column 0 of Visitorteam rows 0 to 11, which
            ' includes the row just pasted when A_linenumber falls in that range.
            Visitorteam(0, 0).Style.BackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 0).Style.ForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))
            ' As with the home grid, selection colors mirror the normal colors so that selecting a
            ' cell does not change its look.
            Visitorteam(0, 0).Style.SelectionBackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 0).Style.SelectionForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))

            Visitorteam(0, 1).Style.BackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 1).Style.ForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))
            Visitorteam(0, 1).Style.SelectionBackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 1).Style.SelectionForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))

            Visitorteam(0, 2).Style.BackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 2).Style.ForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))
            Visitorteam(0, 2).Style.SelectionBackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 2).Style.SelectionForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))

            Visitorteam(0, 3).Style.BackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 3).Style.ForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))
            Visitorteam(0, 3).Style.SelectionBackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 3).Style.SelectionForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))

            Visitorteam(0, 4).Style.BackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 4).Style.ForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))
            Visitorteam(0, 4).Style.SelectionBackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 4).Style.SelectionForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))

            Visitorteam(0, 5).Style.BackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 5).Style.ForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))
            Visitorteam(0, 5).Style.SelectionBackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 5).Style.SelectionForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))

            Visitorteam(0, 6).Style.BackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 6).Style.ForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))
            Visitorteam(0, 6).Style.SelectionBackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 6).Style.SelectionForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))

            Visitorteam(0, 7).Style.BackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 7).Style.ForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))
            Visitorteam(0, 7).Style.SelectionBackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 7).Style.SelectionForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))

            Visitorteam(0, 8).Style.BackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 8).Style.ForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))
            Visitorteam(0, 8).Style.SelectionBackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 8).Style.SelectionForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))

            Visitorteam(0, 9).Style.BackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 9).Style.ForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))
            Visitorteam(0, 9).Style.SelectionBackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 9).Style.SelectionForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))

            Visitorteam(0, 10).Style.BackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 10).Style.ForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))
            Visitorteam(0, 10).Style.SelectionBackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 10).Style.SelectionForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))

            ' Row 11 is the last row repainted. Rows beyond it in either grid keep their current
            ' style.
            Visitorteam(0, 11).Style.BackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 11).Style.ForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))
            Visitorteam(0, 11).Style.SelectionBackColor = Color.FromArgb(CInt(vraw(7)), CInt(vraw(8)), CInt(vraw(9)))
            Visitorteam(0, 11).Style.SelectionForeColor = Color.FromArgb(CInt(vraw(4)), CInt(vraw(5)), CInt(vraw(6)))

            ' With AtradeREADY and BtradeREADY both false and all five buttons disabled, neither
            ' side is marked ready and no copy, paste or trade button can be clicked until they
            ' are enabled again.
            AtradeREADY = False
            TRADE.Enabled = False
            A_Copy.Enabled = False
            A_PASTE.Enabled = False
            B_COPY.Enabled = False
            B_PASTE.Enabled = False
        End If
    End Sub

End Class
