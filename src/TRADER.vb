' Copies one player's held values into the home grid after a confirmation, then returns both grids
' and the trade controls to an idle state. A click on B_PASTE asks the user to confirm, and only a
' Yes answer changes anything. On Yes, the A_ values kept on the form overwrite the Hometeam row
' chosen by B_linenumber. The first column of rows 0 to 11 in each grid is then repainted with
' colours read from hraw and vraw. Finally the copy flags and ready flags are cleared and the
' trade, copy and paste buttons are disabled, so none of them can be clicked until they are
' enabled again.
Partial Public Class Trader
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' B_linenumber must be a valid row index of Hometeam, and every hraw and vraw entry used must
    ''' lie between 0 and 255. Otherwise the grid indexer or Color.FromArgb throws partway through,
    ''' and the steps after that point are skipped.
    ''' </summary>
    Private Sub B_PASTE_Click(sender As Object, e As EventArgs) Handles B_PASTE.Click

        ' Answering No or closing the box returns something other than Yes, so the method then
        ' does nothing at all. The warning holds because the old row values are overwritten here
        ' and no copy of them is kept.
        If MsgBox("Are you sure you want to overwrite " + B_name + " with " + A_name + "? This cannot be un-done.", vbYesNo, "PELNORIX Pro Basketball") = MsgBoxResult.Yes Then

            ' Both copy flags are cleared first, so after the paste neither side is still marked
            ' as holding a copied player.
            A_CopyACTIVE = False
            B_CopyACTIVE = False
            ' Each grid is indexed as (column, row), the DataGridView order, so the column number
            ' picks the field and B_linenumber picks the player row. For example, with
            ' B_linenumber = 4, A_name lands in column 0 of row 4 and A_WT in column 14 of row 4.
            Hometeam(0, B_linenumber).Value = A_name
            Hometeam(1, B_linenumber).Value = A_pos
            ' Column 2 is not written, so whatever it held for the overwritten player stays.
            ' Columns 3 to 14 take the A_ figures in turn.
            Hometeam(3, B_linenumber).Value = A_ppg
            Hometeam(4, B_linenumber).Value = A_2pt
            Hometeam(5, B_linenumber).Value = A_3pt
            Hometeam(6, B_linenumber).Value = A_FT
            Hometeam(7, B_linenumber).Value = A_RPG
            Hometeam(8, B_linenumber).Value = A_BPG
            Hometeam(9, B_linenumber).Value = A_SPG
            Hometeam(10, B_linenumber).Value = A_DEF
            Hometeam(11, B_linenumber).Value = A_FPG
            Hometeam(12, B_linenumber).Value = A_APG
            Hometeam(13, B_linenumber).Value = A_HT
            Hometeam(14, B_linenumber).Value = A_WT


            ' Column 0 of rows 0 to 11 gets the home colours: background from hraw(16), hraw(17),
            ' hraw(18) and text from hraw(13), hraw(14), hraw(15). Each triple is read as red,
            ' green, blue.
            Hometeam(0, 0).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 0).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            ' Setting the selection colours equal to the normal ones makes a selected cell look
            ' unselected, which hides any selection highlight on these cells.
            Hometeam(0, 0).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 0).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam(0, 1).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 1).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam(0, 1).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 1).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam(0, 2).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 2).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam(0, 2).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 2).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam(0, 3).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 3).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam(0, 3).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 3).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam(0, 4).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 4).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam(0, 4).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 4).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam(0, 5).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 5).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam(0, 5).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 5).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam(0, 6).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 6).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam(0, 6).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 6).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam(0, 7).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 7).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam(0, 7).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 7).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam(0, 8).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 8).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam(0, 8).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 8).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam(0, 9).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 9).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam(0, 9).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 9).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam(0, 10).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 10).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam(0, 10).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 10).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            ' Row 11 is the last row repainted; rows beyond it, if the grid has any, keep their
            ' existing style.
            Hometeam(0, 11).Style.BackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 11).Style.ForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam(0, 11).Style.SelectionBackColor = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam(0, 11).Style.SelectionForeColor = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            ' With BtradeREADY false and the trade, copy and paste buttons disabled, the home side
            ' is at rest before the visitor grid is reset.
            BtradeREADY = False
            TRADE.Enabled = False
            A_Copy.Enabled = False
            A_PASTE.Enabled = False
            B_COPY.Enabled = False
            B_PASTE.Enabled = False

            ' The visitor grid gets the same reset with its own palette: background from vraw(7),
            ' vraw(8), vraw(9) and text from vraw(4), vraw(5), vraw(6), again as red, green, blue
            ' triples that must each be 0 to 255.
            Visitorteam(0, 0).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 0).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            ' As in the home grid, the selection colours match the normal ones, so a selected
            ' visitor cell shows no highlight.
            Visitorteam(0, 0).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 0).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))

            Visitorteam(0, 1).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 1).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam(0, 1).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 1).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))

            Visitorteam(0, 2).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 2).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam(0, 2).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 2).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))

            Visitorteam(0, 3).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 3).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam(0, 3).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 3).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))

            Visitorteam(0, 4).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 4).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam(0, 4).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 4).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))

            Visitorteam(0, 5).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 5).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam(0, 5).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 5).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))

            Visitorteam(0, 6).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 6).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam(0, 6).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 6).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))

            Visitorteam(0, 7).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 7).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam(0, 7).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 7).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))

            Visitorteam(0, 8).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 8).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam(0, 8).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 8).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))

            Visitorteam(0, 9).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 9).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam(0, 9).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 9).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))

            Visitorteam(0, 10).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 10).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam(0, 10).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 10).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))

            Visitorteam(0, 11).Style.BackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 11).Style.ForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            Visitorteam(0, 11).Style.SelectionBackColor = Color.FromArgb(vraw(7), vraw(8), vraw(9))
            Visitorteam(0, 11).Style.SelectionForeColor = Color.FromArgb(vraw(4), vraw(5), vraw(6))
            ' AtradeREADY is cleared only after the visitor grid is repainted, so both ready flags
            ' end up false on a confirmed paste.
            AtradeREADY = False
            ' These five disable calls repeat the ones above. The buttons are already off, so they
            ' leave the state unchanged.
            TRADE.Enabled = False
            A_Copy.Enabled = False
            A_PASTE.Enabled = False
            B_COPY.Enabled = False
            B_PASTE.Enabled = False
        End If
    End Sub

End Class
