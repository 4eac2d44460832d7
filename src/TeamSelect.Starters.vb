' Lets the user exchange column 2 entries between two rows of the home or visiting grid by
' double-clicking the rows one after the other, and toggles a strike-through mark on a picked
' visiting row. Each grid keeps its own pending pick in shared form fields: a flag (hexecutesub or
' vexecutesub) says a first row is waiting, its index sits in hsubA or vsubA, and the second row
' goes to hsubB or vsubB. The value 12 lies one past the last repainted row index 11 and stands
' for no pick, which vScratch_Click tests before it acts. Every path that finishes a pick repaints
' column 0 of rows 0 to 11 in the team's normal colors, so each grid must hold at least twelve
' rows or the indexer throws.
Partial Public Class TeamSelect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call is one pick. The first stores the row in hsubA and leaves its column 0 cell
    ''' highlighted; the second stores hsubB, swaps the two rows' column 2 values and repaints the
    ''' column. Example: double-click row 3 and then row 7, and row 3's column 2 value moves to row
    ''' 7 and row 7's moves to row 3, then both indices become 12 and the flag is cleared.
    ''' </summary>
    Private Sub hometeam_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Hometeam.CellDoubleClick
        ' A double-click on a column header has no row and is ignored. Otherwise the row comes
        ' from CurrentRow, which the double-click's first click has made the clicked row.
        If e.RowIndex < 0 Then Exit Sub
        Dim rowA = Hometeam.CurrentRow.Index
        Dim cell As String = Hometeam.Item(0, rowA).Value

        ' Value is read into a String, and in Visual Basic a Nothing string compares equal to "",
        ' so null, empty and single-space name cells all end the call without touching the pending
        ' pick.
        If cell = " " Or cell = "" Then Exit Sub

        ' Column 0 is painted with the home label's colors reversed, for both the normal and the
        ' selected state, so the pick stays visible whether or not the row is selected; on a
        ' second pick the repaint below removes it again.
        Hometeam.Item(0, rowA).Style.BackColor = homename.ForeColor
        Hometeam.Item(0, rowA).Style.ForeColor = homename.BackColor
        Hometeam.Item(0, rowA).Style.SelectionBackColor = homename.ForeColor
        Hometeam.Item(0, rowA).Style.SelectionForeColor = homename.BackColor

        ' With no pick waiting, this row becomes the first pick and the call ends with its
        ' highlight still in place.
        If hexecutesub = False Then

            hsubA = rowA
            hexecutesub = True

        Else

            hsubB = rowA

            ' hexecutesub is always True in this branch, so the test comes down to the same row
            ' being picked twice, which cancels the pick without any swap.
            If hexecutesub = True And hsubA = hsubB Then

                ' Both indices go back to 12 and the flag is cleared before the blocks below
                ' restore rows 0 to 11 to the label's normal colors.
                hsubA = 12
                hsubB = 12
                hexecutesub = False

                Hometeam.Item(0, 0).Style.BackColor = homename.BackColor
                Hometeam.Item(0, 0).Style.ForeColor = homename.ForeColor
                Hometeam.Item(0, 0).Style.SelectionBackColor = homename.BackColor
                Hometeam.Item(0, 0).Style.SelectionForeColor = homename.ForeColor

                Hometeam.Item(0, 1).Style.BackColor = homename.BackColor
                Hometeam.Item(0, 1).Style.ForeColor = homename.ForeColor
                Hometeam.Item(0, 1).Style.SelectionBackColor = homename.BackColor
                Hometeam.Item(0, 1).Style.SelectionForeColor = homename.ForeColor

                Hometeam.Item(0, 2).Style.BackColor = homename.BackColor
                Hometeam.Item(0, 2).Style.ForeColor = homename.ForeColor
                Hometeam.Item(0, 2).Style.SelectionBackColor = homename.BackColor
                Hometeam.Item(0, 2).Style.SelectionForeColor = homename.ForeColor

                Hometeam.Item(0, 3).Style.BackColor = homename.BackColor
                Hometeam.Item(0, 3).Style.ForeColor = homename.ForeColor
                Hometeam.Item(0, 3).Style.SelectionBackColor = homename.BackColor
                Hometeam.Item(0, 3).Style.SelectionForeColor = homename.ForeColor

                Hometeam.Item(0, 4).Style.BackColor = homename.BackColor
                Hometeam.Item(0, 4).Style.ForeColor = homename.ForeColor
                Hometeam.Item(0, 4).Style.SelectionBackColor = homename.BackColor
                Hometeam.Item(0, 4).Style.SelectionForeColor = homename.ForeColor

                Hometeam.Item(0, 5).Style.BackColor = homename.BackColor
                Hometeam.Item(0, 5).Style.ForeColor = homename.ForeColor
                Hometeam.Item(0, 5).Style.SelectionBackColor = homename.BackColor
                Hometeam.Item(0, 5).Style.SelectionForeColor = homename.ForeColor

                Hometeam.Item(0, 6).Style.BackColor = homename.BackColor
                Hometeam.Item(0, 6).Style.ForeColor = homename.ForeColor
                Hometeam.Item(0, 6).Style.SelectionBackColor = homename.BackColor
                Hometeam.Item(0, 6).Style.SelectionForeColor = homename.ForeColor

                Hometeam.Item(0, 7).Style.BackColor = homename.BackColor
                Hometeam.Item(0, 7).Style.ForeColor = homename.ForeColor
                Hometeam.Item(0, 7).Style.SelectionBackColor = homename.BackColor
                Hometeam.Item(0, 7).Style.SelectionForeColor = homename.ForeColor

                Hometeam.Item(0, 8).Style.BackColor = homename.BackColor
                Hometeam.Item(0, 8).Style.ForeColor = homename.ForeColor
                Hometeam.Item(0, 8).Style.SelectionBackColor = homename.BackColor
                Hometeam.Item(0, 8).Style.SelectionForeColor = homename.ForeColor

                Hometeam.Item(0, 9).Style.BackColor = homename.BackColor
                Hometeam.Item(0, 9).Style.ForeColor = homename.ForeColor
                Hometeam.Item(0, 9).Style.SelectionBackColor = homename.BackColor
                Hometeam.Item(0, 9).Style.SelectionForeColor = homename.ForeColor

                Hometeam.Item(0, 10).Style.BackColor = homename.BackColor
                Hometeam.Item(0, 10).Style.ForeColor = homename.ForeColor
                Hometeam.Item(0, 10).Style.SelectionBackColor = homename.BackColor
                Hometeam.Item(0, 10).Style.SelectionForeColor = homename.ForeColor

                Hometeam.Item(0, 11).Style.BackColor = homename.BackColor
                Hometeam.Item(0, 11).Style.ForeColor = homename.ForeColor
                Hometeam.Item(0, 11).Style.SelectionBackColor = homename.BackColor
                Hometeam.Item(0, 11).Style.SelectionForeColor = homename.ForeColor

                ' Leaving here skips the swap and the second restore pass that follow.
                Exit Sub

            End If

            ' Both column 2 values are read before either is written, so the exchange needs no
            ' temporary; e.g. "X" in row 3 and "" in row 7 end as "" and "X".
            Dim cellA As String = Hometeam.Item(2, hsubA).Value
            Dim cellB As String = Hometeam.Item(2, hsubB).Value

            ' When both values are empty there is nothing to move: the swap is skipped and hsubA
            ' and hsubB keep the two row numbers rather than 12, though the flag is still cleared
            ' below.
            If cellA = "" And cellB = "" Then

            Else

                Hometeam.Item(2, hsubA).Value = cellB
                Hometeam.Item(2, hsubB).Value = cellA

                hsubA = 12
                hsubB = 12

            End If

            ' Clearing the flag makes the next double-click a new first pick, and the repaint that
            ' follows removes the highlight from both picked rows.
            hexecutesub = False

            Hometeam.Item(0, 0).Style.BackColor = homename.BackColor
            Hometeam.Item(0, 0).Style.ForeColor = homename.ForeColor
            Hometeam.Item(0, 0).Style.SelectionBackColor = homename.BackColor
            Hometeam.Item(0, 0).Style.SelectionForeColor = homename.ForeColor

            Hometeam.Item(0, 1).Style.BackColor = homename.BackColor
            Hometeam.Item(0, 1).Style.ForeColor = homename.ForeColor
            Hometeam.Item(0, 1).Style.SelectionBackColor = homename.BackColor
            Hometeam.Item(0, 1).Style.SelectionForeColor = homename.ForeColor

            Hometeam.Item(0, 2).Style.BackColor = homename.BackColor
            Hometeam.Item(0, 2).Style.ForeColor = homename.ForeColor
            Hometeam.Item(0, 2).Style.SelectionBackColor = homename.BackColor
            Hometeam.Item(0, 2).Style.SelectionForeColor = homename.ForeColor

            Hometeam.Item(0, 3).Style.BackColor = homename.BackColor
            Hometeam.Item(0, 3).Style.ForeColor = homename.ForeColor
            Hometeam.Item(0, 3).Style.SelectionBackColor = homename.BackColor
            Hometeam.Item(0, 3).Style.SelectionForeColor = homename.ForeColor

            Hometeam.Item(0, 4).Style.BackColor = homename.BackColor
            Hometeam.Item(0, 4).Style.ForeColor = homename.ForeColor
            Hometeam.Item(0, 4).Style.SelectionBackColor = homename.BackColor
            Hometeam.Item(0, 4).Style.SelectionForeColor = homename.ForeColor

            Hometeam.Item(0, 5).Style.BackColor = homename.BackColor
            Hometeam.Item(0, 5).Style.ForeColor = homename.ForeColor
            Hometeam.Item(0, 5).Style.SelectionBackColor = homename.BackColor
            Hometeam.Item(0, 5).Style.SelectionForeColor = homename.ForeColor

            Hometeam.Item(0, 6).Style.BackColor = homename.BackColor
            Hometeam.Item(0, 6).Style.ForeColor = homename.ForeColor
            Hometeam.Item(0, 6).Style.SelectionBackColor = homename.BackColor
            Hometeam.Item(0, 6).Style.SelectionForeColor = homename.ForeColor

            Hometeam.Item(0, 7).Style.BackColor = homename.BackColor
            Hometeam.Item(0, 7).Style.ForeColor = homename.ForeColor
            Hometeam.Item(0, 7).Style.SelectionBackColor = homename.BackColor
            Hometeam.Item(0, 7).Style.SelectionForeColor = homename.ForeColor

            Hometeam.Item(0, 8).Style.BackColor = homename.BackColor
            Hometeam.Item(0, 8).Style.ForeColor = homename.ForeColor
            Hometeam.Item(0, 8).Style.SelectionBackColor = homename.BackColor
            Hometeam.Item(0, 8).Style.SelectionForeColor = homename.ForeColor

            Hometeam.Item(0, 9).Style.BackColor = homename.BackColor
            Hometeam.Item(0, 9).Style.ForeColor = homename.ForeColor
            Hometeam.Item(0, 9).Style.SelectionBackColor = homename.BackColor
            Hometeam.Item(0, 9).Style.SelectionForeColor = homename.ForeColor

            Hometeam.Item(0, 10).Style.BackColor = homename.BackColor
            Hometeam.Item(0, 10).Style.ForeColor = homename.ForeColor
            Hometeam.Item(0, 10).Style.SelectionBackColor = homename.BackColor
            Hometeam.Item(0, 10).Style.SelectionForeColor = homename.ForeColor

            Hometeam.Item(0, 11).Style.BackColor = homename.BackColor
            Hometeam.Item(0, 11).Style.ForeColor = homename.ForeColor
            Hometeam.Item(0, 11).Style.SelectionBackColor = homename.BackColor
            Hometeam.Item(0, 11).Style.SelectionForeColor = homename.ForeColor

        End If

    End Sub

    ''' <summary>
    ''' The visiting mirror of hometeam_CellDoubleClick: the first pick is stored in vsubA, the
    ''' second in vsubB, and their column 2 entries are swapped. The same row twice cancels.
    ''' </summary>
    Private Sub Visitorteam_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Visitorteam.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim rowA = Visitorteam.CurrentRow.Index
        Dim cell As String = Visitorteam.Item(0, rowA).Value
        If cell = " " Or cell = "" Then Exit Sub
        Visitorteam.Item(0, rowA).Style.BackColor = visitorname.ForeColor
        Visitorteam.Item(0, rowA).Style.ForeColor = visitorname.BackColor
        Visitorteam.Item(0, rowA).Style.SelectionBackColor = visitorname.ForeColor
        Visitorteam.Item(0, rowA).Style.SelectionForeColor = visitorname.BackColor
        ' The first pick returns at once, so its reversed highlight stays until a second pick or a
        ' scratch click repaints the grid.
        If vexecutesub = False Then
            vsubA = rowA
            vexecutesub = True
            Exit Sub
        End If
        vsubB = rowA
        ' Unlike the home handler, the cancel case does not exit early; it falls through to the
        ' shared flag reset and repaint below.
        If vsubA = vsubB Then
            vsubA = 12
            vsubB = 12
        Else
            Dim cellA As String = Visitorteam.Item(2, vsubA).Value
            Dim cellB As String = Visitorteam.Item(2, vsubB).Value
            ' The swap runs unless both values are empty, the same rule as on the home grid; when
            ' both are empty vsubA and vsubB keep their row numbers instead of 12.
            If cellA <> "" Or cellB <> "" Then
                Visitorteam.Item(2, vsubA).Value = cellB
                Visitorteam.Item(2, vsubB).Value = cellA
                vsubA = 12
                vsubB = 12
            End If
        End If
        vexecutesub = False
        ' One loop repaints rows 0 to 11 with visitorname's normal colors, clearing the highlight
        ' from whichever rows were picked.
        For i = 0 To 11
            Visitorteam.Item(0, i).Style.BackColor = visitorname.BackColor
            Visitorteam.Item(0, i).Style.ForeColor = visitorname.ForeColor
            Visitorteam.Item(0, i).Style.SelectionBackColor = visitorname.BackColor
            Visitorteam.Item(0, i).Style.SelectionForeColor = visitorname.ForeColor
        Next
    End Sub

    ''' <summary>
    ''' Toggles a strike-through mark on the visiting row held in vsubA, then drops any pending
    ''' swap. v_SCRATCH holds one entry per row, 0 for unmarked; any other value counts as marked
    ''' and is reset to 0. Example: double-click row 4 and click once, and v_SCRATCH(4) goes from 0
    ''' to 1 and row 4's name is struck through; a further click does nothing until a row is picked
    ''' again, because vsubA is set to 12 at the end.
    ''' </summary>
    Private Sub vScratch_Click(sender As Object, e As EventArgs) Handles vScratch.Click


        ' The range test keeps the array and grid indexers in bounds: 12 (no pick) and negative
        ' values skip the toggle, but the flag reset and repaint below still run.
        If vsubA > -1 And vsubA < 12 Then

            ' A blank or single-space name cell gets no mark, matching the rule the double-click
            ' handlers use to ignore a row.
            If Me.Visitorteam.Item(0, vsubA).Value <> "" And Me.Visitorteam.Item(0, vsubA).Value <> " " Then

                If v_SCRATCH(vsubA) = 0 Then

                    v_SCRATCH(vsubA) = 1
                    ' The font is built anew at the same family and size in both states; only the
                    ' Strikeout flag tells a marked row from an unmarked one.
                    Me.Visitorteam.Item(0, vsubA).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)

                Else

                    v_SCRATCH(vsubA) = 0
                    Me.Visitorteam.Item(0, vsubA).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)

                End If

            End If

        End If

        ' Clearing vexecutesub abandons a half-made swap, so the next double-click on the visiting
        ' grid starts a new pair.
        vexecutesub = False
        ' These colors come from vraw rather than from visitorname: entries 7 to 9 give the
        ' background and 4 to 6 the text, each read as red, green and blue. Color.FromArgb throws
        ' ArgumentException if any of them lies outside 0 to 255.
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

        ' Only vsubA is reset, since it is the index this handler reads, so the next click needs a
        ' new pick. vsubB keeps its value, which the double-click handler overwrites before it
        ' reads it.
        vsubA = 12

    End Sub

End Class
