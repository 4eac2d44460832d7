' Lets the user pick or unpick one player row of the Hometeam grid as side B of a trade by
' double-clicking it. A pick first repaints column 0 of rows 0 to 11 in the normal colours. It
' then inverts the colours of the picked cell, copies that row's stats into the B_ fields and sets
' BtradeREADY. Double-clicking the row that is already inverted clears the pick instead. In both
' cases the TRADE, A_PASTE, B_COPY and B_PASTE buttons are set again from the shared flags
' AtradeREADY, BtradeREADY and A_CopyACTIVE, so this handler enables TRADE only when side A is
' also ready.
Partial Public Class Trader
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on each double-click of a Hometeam cell. The column that was clicked does not matter,
    ''' because only e.RowIndex is used and the pick state is kept in the colours of column 0 of
    ''' that row.
    ''' </summary>
    Private Sub hometeam_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Hometeam.CellDoubleClick

        Dim A As Integer

        ' The row comes from e, so the toggle and stat reads act on the row that was
        ' double-clicked. A header double-click has no row and is ignored.
        A = e.RowIndex   'identify row for cell doubleclick to reverse highlight affect
        If A < 0 Then Exit Sub
        ' Any double-click on a data row drops a pending B copy, whether it picks or unpicks, so
        ' afterwards B_PASTE can only come on through A_CopyACTIVE.
        B_CopyACTIVE = False

        ' The pick state is read from the cell's own colour. A back colour equal to the RGB triple
        ' hraw(13), hraw(14), hraw(15) means this row is the current pick, so this test and the
        ' painting below must use the same hraw entries.
        If Hometeam.Item(0, A).STYLE.BACKCOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15)) Then

            ' Unpick: column 0 of rows 0 to 11 gets the normal scheme, back colour from
            ' hraw(16..18) and fore colour from hraw(13..15). The selection colours match, so a
            ' selected cell looks unselected. Item takes column first, then row, so the grid needs
            ' at least 12 rows for these calls.
            Hometeam.Item(0, 0).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 0).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 0).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 0).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 1).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 1).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 1).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 1).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 2).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 2).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 2).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 2).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 3).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 3).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 3).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 3).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 4).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 4).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 4).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 4).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 5).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 5).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 5).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 5).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 6).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 6).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 6).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 6).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 7).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 7).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 7).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 7).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 8).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 8).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 8).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 8).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 9).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 9).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 9).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 9).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 10).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 10).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 10).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 10).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 11).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 11).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 11).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 11).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            ' The B_ stat fields keep their last values. Clearing BtradeREADY is what marks side B
            ' as empty, and all four buttons stay off until a new pick is made.
            BtradeREADY = False
            TRADE.Enabled = False
            A_PASTE.Enabled = False
            B_COPY.Enabled = False
            B_PASTE.Enabled = False


        Else
            ' Pick: first repaint rows 0 to 11 exactly as an unpick does, so picking a different
            ' row moves the highlight instead of adding a second one.
            Hometeam.Item(0, 0).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 0).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 0).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 0).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 1).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 1).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 1).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 1).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 2).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 2).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 2).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 2).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 3).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 3).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 3).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 3).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 4).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 4).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 4).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 4).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 5).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 5).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 5).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 5).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 6).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 6).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 6).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 6).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 7).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 7).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 7).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 7).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 8).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 8).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 8).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 8).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 9).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 9).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 9).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 9).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 10).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 10).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 10).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 10).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))

            Hometeam.Item(0, 11).STYLE.BACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 11).STYLE.FORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, 11).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, 11).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))


            ' Swap the two colour triples for the picked cell; this inverted back colour is what
            ' the test above recognises next time. Example: double-click row 4 while row 2 is
            ' picked; row 2 is repainted normal and row 4 is inverted.
            Hometeam.Item(0, A).STYLE.BACKCOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, A).STYLE.FORECOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))
            Hometeam.Item(0, A).STYLE.SELECTIONBACKCOLOR = Color.FromArgb(hraw(13), hraw(14), hraw(15))
            Hometeam.Item(0, A).STYLE.SELECTIONFORECOLOR = Color.FromArgb(hraw(16), hraw(17), hraw(18))

            ' Copy the picked row into the B_ fields by fixed column index: columns 0, 1 and 3 to
            ' 14, while column 2 is not read. If the grid's columns are reordered, each field
            ' receives a different stat.
            B_name = Hometeam.Item(0, A).VALUE
            B_pos = Hometeam.Item(1, A).VALUE
            B_ppg = Hometeam.Item(3, A).VALUE
            B_2pt = Hometeam.Item(4, A).VALUE
            B_3pt = Hometeam.Item(5, A).VALUE
            B_FT = Hometeam.Item(6, A).VALUE
            B_RPG = Hometeam.Item(7, A).VALUE
            B_BPG = Hometeam.Item(8, A).VALUE
            B_SPG = Hometeam.Item(9, A).VALUE
            B_DEF = Hometeam.Item(10, A).VALUE
            B_FPG = Hometeam.Item(11, A).VALUE
            B_APG = Hometeam.Item(12, A).VALUE
            B_HT = Hometeam.Item(13, A).VALUE
            B_WT = Hometeam.Item(14, A).VALUE
            ' Stores the grid row index of the pick alongside its stats; for the example above
            ' B_linenumber becomes 4.
            B_linenumber = A

            ' From here on side B counts as picked until the same row is double-clicked again.
            BtradeREADY = True

            B_COPY.Enabled = True
            ' A_PASTE stays off after every pick, while B_COPY comes on together with the pick.
            A_PASTE.Enabled = False

            ' B_PASTE depends on a pending copy from side A. Since B_CopyACTIVE was cleared above,
            ' A_CopyACTIVE is the only flag that matters here.
            If A_CopyACTIVE = True Then
                B_PASTE.Enabled = True
            Else
                B_PASTE.Enabled = False
            End If

            ' TRADE needs a pick on both sides. Example: AtradeREADY is True and this pick has
            ' just set BtradeREADY to True, so TRADE is enabled; if side A has no pick, TRADE
            ' stays off.
            If AtradeREADY = True And BtradeREADY = True Then
                TRADE.Enabled = True
            Else
                TRADE.Enabled = False
            End If

        End If


    End Sub

End Class
