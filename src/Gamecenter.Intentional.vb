' Simulates one intentional foul and records what follows from it. A single roll picks a band. The
' band fixes which court slot on the team with the ball is fouled, and how the fouling player on
' the other team is found: either by a fixed slot, or as the on-court player with the largest
' history column 7 value. The fouled player's history column 0 rate is adjusted into
' twopercentage, and in slot-based bands the fouler's history column 6 goes to Dpercentage. The
' clock, playing minutes, personal fouls and team fouls then advance. Free throws are set up
' through the FTshooter fields and firstof2FT only when the fouled side's bonus board is already
' lit or this foul lights it.
Partial Public Class Gamecenter
    Inherits Form

    ''' <summary>
    ''' Runs one intentional foul by the team without the ball. When vballboard shows, the visitors
    ''' have the ball, so a visitor is fouled and a home player commits the foul. Otherwise the
    ''' roles swap. shooter ends as the fouled player's name and rebounder as the fouler's name.
    ''' GameState.T ends on the fouler's grid row, because the foul bookkeeping after the Select
    ''' indexes hPF, vPF and the stats grids with it.
    ''' </summary>
    Public Sub Intentional()
        GameState.Dice.Next(1, 101)
        ' The roll chooses one band of the Select below. For example, a roll of 33 lands in Case
        ' 31 To 34, so the SG of the team with the ball is fouled by the other team's C. Most
        ' bands cover three roll values. Bands 31-34, 38-41, 60-63, 64-67 and 68-71 cover four,
        ' which makes those pairings slightly more likely than their neighbours.
        Dim percent As Integer = GameState.Dice.Next(1, 100)
        Dim shooter As String = ""
        Dim rebounder As String = ""
        Dim pos As Integer = 0
        shooter = ""
        rebounder = ""
        pos = 0
        ' T is zeroed before any band runs because every band leaves it on the fouler's row, and
        ' the foul bookkeeping after the Select indexes with it. A top-column-7 search that finds
        ' no qualifying row leaves it at this 0.
        GameState.T = 0
        ' Refreshes GameState.pxprandom from the same generator after the band roll has been
        ' drawn. The value stays in shared state for any other code that reads it.
        GameState.pxprandom = GameState.Dice.Next(1, 3)
        ' Bands group by fouled slot: 1-18 PG, 19-37 SG, 38-56 SF, 57-77 PF, 78-95 C, and 96
        ' upward the on-court player with the largest team column 2. Inside each slot group the
        ' fouler steps through PG, SG, SF, PF, C, and then the opposing on-court player with the
        ' largest history column 7, so each slot group holds six bands.
        Select Case percent
            ' Band 1-3: the PG of the team with the ball is fouled by the opposing PG.
            Case 1 To 3
                ' Every band splits on vballboard.Visible. Both halves run the same steps with the
                ' Visitor and Home grids exchanged, so an edit to one half normally has to be
                ' copied to its mirror, and to the same half in the other twenty-nine bands.
                If vballboard.Visible = True Then
                    ' pos indexes visitor rows from the top. Because the scan starts at row 0 and
                    ' stops at its first hit, the lowest row wins when two rows carry the same
                    ' slot.
                    pos = 0
                    shooter = ""
                    ' The loop ends only when shooter holds a non-empty name. At least one visitor
                    ' row must carry PG in column 3 and a name in column 1. If no such row exists,
                    ' pos walks past the last grid row and the indexer throws.
                    While shooter = ""
                        ' Column 3 holds the court slot as a string. Rows with an empty column 3
                        ' never match any slot here, and the top-value searches further down skip
                        ' them too.
                        Select Case Visitorteam(3, pos).Value = "PG"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                ' The fouled player's base rate comes from history column 0 of the
                                ' same row index as the name. CInt converts it, so that cell must
                                ' hold something numeric.
                                twopercentage = CInt(vhistory(0, pos).Value)
                                ' Icing for the PG slot: when the player's column 0 code is F or
                                ' C, the base is replaced by a flat 20. The colour and fatigue
                                ' adjustments that follow still apply on top of that 20.
                                If Visitorteam(0, pos).Value = "F" Or Visitorteam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                ' Either colour marker halves the rate and skips the fatigue
                                ' check, so the two penalties never stack. For example, a base of
                                ' 60 with a red minutes cell becomes 30, not 20.
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    ' This check runs only when neither colour marker is set. If
                                    ' stats column 10 exceeds team column 2, ten points come off.
                                    ' Base 50 with column 10 at 31 and column 2 at 30 gives 40,
                                    ' while equal values leave 50. With icing, the same step turns
                                    ' 20 into 10.
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                ' No match on this row, so the scan moves to the next one. Rows
                                ' are tried strictly in grid order from 0 upward.
                                pos = pos + 1
                        End Select
                    End While
                    ' The fouler search starts over at row 0 and uses GameState.T itself as its
                    ' cursor. When the loop stops, T already points at the home fouler's row,
                    ' which hPF and Homestats use after the Select.
                    GameState.T = 0
                    rebounder = ""
                    ' Same stop rule as the shooter scan: the home grid must contain a PG row with
                    ' a name in column 1, or T runs past the rows.
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "PG"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                ' Dpercentage takes the fouler's history column 6 value as it
                                ' stands. No icing, colour or fatigue adjustment is applied to the
                                ' fouler.
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                ' Advancing T itself, rather than a separate counter, is what
                                ' hands the fouler's row to the foul code after the Select without
                                ' any extra assignment.
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    ' Here the home team has the ball. The fouled player is read from Hometeam,
                    ' hhistory and Homestats, and the fouler from the visitor side, so T ends up
                    ' indexing vPF and Visitorstats afterwards.
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        ' Same PG scan as the visitor half, with the identical stop rule and
                        ' first-match behaviour, applied to the home grid.
                        Select Case Hometeam(3, pos).Value = "PG"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                ' The home fouled player's base rate is read from hhistory column
                                ' 0 at the row whose name was just taken.
                                twopercentage = CInt(hhistory(0, pos).Value)
                                ' Home PG icing uses the same F-or-C test and the same flat 20 as
                                ' the visitor side.
                                If Hometeam(0, pos).Value = "F" Or Hometeam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                ' The colour markers are read from Homestats, the grid of the team
                                ' being fouled, not from the fouler's grid.
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    ' Example on the home side: an iced home PG starts at 20, and
                                    ' a red Homestats minutes cell cuts that to 10.
                                    twopercentage = twopercentage / 2
                                Else
                                    ' The home fatigue check compares Homestats column 10 with
                                    ' Hometeam column 2 of the fouled row. A tie does not trigger
                                    ' the ten-point cut.
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    ' T resets so the visitor fouler scan starts at the top row. The row it stops
                    ' on is the one charged in vPF and Visitorstats column 9.
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "PG"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                ' Reads vhistory column 6 for the visitor fouler, mirroring the
                                ' home fouler's Dpercentage above.
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If
            ' Band 4-6: the PG is still the fouled player, now fouled by the opposing SG. Only the
            ' fouler's slot string differs from band 1-3.
            Case 4 To 6
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "PG"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorteam(0, pos).Value = "F" Or Visitorteam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        ' The home fouler is located by the SG slot. The first SG row from the top
                        ' wins, and the loop needs one to exist.
                        Select Case Hometeam(3, GameState.T).Value = "SG"
                            Case True
                                ' rebounder holds the fouler's name. Within this method it is read
                                ' only by the play-by-play sentence built after the Select.
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "PG"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "F" Or Hometeam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "SG"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If

            ' Band 7-9: the PG is fouled by the opposing SF.
            Case 7 To 9
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "PG"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorteam(0, pos).Value = "F" Or Visitorteam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        ' SF is matched against the whole column 3 string, so a row labelled with
                        ' any other text is passed over.
                        Select Case Hometeam(3, GameState.T).Value = "SF"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "PG"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "F" Or Hometeam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "SF"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If


            ' Band 10-12: the PG is fouled by the opposing PF.
            Case 10 To 12
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "PG"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorteam(0, pos).Value = "F" Or Visitorteam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "PF"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "PG"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "F" Or Hometeam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "PF"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If

            ' Band 13-15: the PG is fouled by the opposing C.
            Case 13 To 15
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "PG"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorteam(0, pos).Value = "F" Or Visitorteam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        ' C is compared as a whole string against column 3, so rows labelled PF or
                        ' SG are not taken for it.
                        Select Case Hometeam(3, GameState.T).Value = "C"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "PG"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "F" Or Hometeam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "C"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If


            ' Band 16-18: the PG is fouled, and the fouler is not picked by slot. It is the
            ' opposing on-court player with the largest history column 7 value.
            Case 16 To 18
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "PG"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorteam(0, pos).Value = "F" Or Visitorteam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    ' pos2 and tcomp are declared inside this branch. VB block scoping allows that
                    ' even though other branches declare the same names. pos is left holding the
                    ' shooter's row.
                    Dim pos2 As Integer = 0
                    Dim tcomp As Decimal = 0
                    ' Scans exactly rows 0 through 11, so each team grid must have at least twelve
                    ' rows for this loop to stay in range.
                    While pos2 <> 12
                        ' VB's And does not short-circuit, so CDec runs on history column 7 of
                        ' every row, including rows with an empty slot, and each of those cells
                        ' must convert to Decimal. A cell whose Value is Nothing compares equal to
                        ' "" in VB, so blank slots are excluded as well.
                        If Hometeam(3, pos2).Value <> "" And CDec(hhistory(7, pos2).Value) > tcomp Then
                            ' The comparison is strictly greater than the running best. With
                            ' values 4.5, 6 and 6 on rows 1, 3 and 7, row 3 wins and row 7's tie
                            ' is ignored. If no qualifying value exceeds 0, T stays 0 and
                            ' rebounder stays empty.
                            GameState.T = pos2
                            rebounder = Hometeam(1, GameState.T).Value
                            ' The new best is stored in tcomp so that later rows must beat it. The
                            ' cell's Object value converts implicitly to Decimal.
                            tcomp = hhistory(7, GameState.T).Value
                        End If
                        pos2 = pos2 + 1
                    End While
                    ' Dpercentage is not assigned on this top-value path, so it keeps whatever
                    ' value it held before Intentional ran.
                    pos2 = 0
                    tcomp = 0
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "PG"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "F" Or Hometeam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    Dim pos2 As Integer = 0
                    Dim tcomp As Decimal = 0
                    While pos2 <> 12
                        ' Visitor-side mirror of the top-value search. The winning row index ends
                        ' in T and is charged in vPF after the Select.
                        If Visitorteam(3, pos2).Value <> "" And CDec(vhistory(7, pos2).Value) > tcomp Then
                            GameState.T = pos2
                            rebounder = Visitorteam(1, GameState.T).Value
                            tcomp = vhistory(7, GameState.T).Value
                        End If
                        pos2 = pos2 + 1
                    End While
                    pos2 = 0
                    tcomp = 0
                End If

            ' Band 19-21: the SG is fouled by the opposing PG. The SG group runs from 19 to 37,
            ' one value wider than the PG group because band 31-34 has four values.
            Case 19 To 21
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        ' The shooter scan now matches the SG slot. Its stop rule and first-match
                        ' order are the same as in the PG scans.
                        Select Case Visitorteam(3, pos).Value = "SG"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                ' For the SG slot, only a column 0 code of C triggers the flat 20.
                                ' F or G codes keep their history column 0 rate.
                                If Visitorteam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "PG"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "SG"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "PG"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If
            ' Band 22-24: the SG is fouled by the opposing SG.
            Case 22 To 24
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "SG"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorteam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "SG"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "SG"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "SG"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If
            ' Band 25-27: the SG is fouled by the opposing SF.
            Case 25 To 27
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "SG"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorteam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "SF"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "SG"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "SF"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If


            ' Band 28-30: the SG is fouled by the opposing PF.
            Case 28 To 30
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "SG"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorteam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "PF"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "SG"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "PF"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If


            ' Band 31-34 covers four roll values: the SG is fouled by the opposing C.
            Case 31 To 34
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "SG"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorteam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "C"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "SG"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "C"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If
            ' Band 35-37: the SG is fouled, and the fouler is the opposing on-court player with
            ' the largest history column 7.
            Case 35 To 37
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "SG"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorteam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    ' This branch reuses pos as the search cursor instead of declaring pos2. The
                    ' shooter is already stored, and pos is set back to 0 before the minutes loop,
                    ' so losing the shooter's row index here affects nothing later in the method.
                    pos = 0
                    ' tcomp starts at 0, so only rows with a positive column 7 value can be chosen
                    ' as the fouler.
                    Dim tcomp As Decimal = 0
                    While pos <> 12
                        If Hometeam(3, pos).Value <> "" And CDec(hhistory(7, pos).Value) > tcomp Then
                            GameState.T = pos
                            rebounder = Hometeam(1, GameState.T).Value
                            tcomp = hhistory(7, GameState.T).Value
                        End If
                        pos = pos + 1
                    End While
                    pos = 0
                    tcomp = 0
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "SG"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "C" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    ' Same reuse of pos for the visitor-side search when the home team holds the
                    ' ball.
                    pos = 0
                    Dim tcomp As Decimal = 0
                    While pos <> 12
                        If Visitorteam(3, pos).Value <> "" And CDec(vhistory(7, pos).Value) > tcomp Then
                            GameState.T = pos
                            rebounder = Visitorteam(1, GameState.T).Value
                            tcomp = vhistory(7, GameState.T).Value
                        End If
                        pos = pos + 1
                    End While
                    pos = 0
                    tcomp = 0
                End If

            ' Band 38-41 (four values): the SF is fouled by the opposing PG. None of the SF
            ' shooter scans in bands 38 to 56 has an icing test.
            Case 38 To 41
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "SF"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                ' The base rate goes straight into the colour and fatigue checks
                                ' below, with no flat 20 substitution for any column 0 code.
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "PG"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "SF"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "PG"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If


            ' Band 42-44: the SF is fouled by the opposing SG.
            Case 42 To 44
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "SF"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "SG"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "SF"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "SG"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If

            ' Band 45-47: the SF is fouled by the opposing SF.
            Case 45 To 47
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "SF"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "SF"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "SF"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "SF"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If
            ' Band 48-50: the SF is fouled by the opposing PF.
            Case 48 To 50
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "SF"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "PF"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "SF"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "PF"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If

            ' Band 51-53: the SF is fouled by the opposing C.
            Case 51 To 53
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "SF"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "C"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "SF"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "C"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If


            ' Band 54-56: the SF is fouled, and the fouler is found by the largest history column
            ' 7. This branch uses pos2 as in band 16-18.
            Case 54 To 56
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "SF"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    Dim pos2 As Integer = 0
                    Dim tcomp As Decimal = 0
                    While pos2 <> 12
                        If Hometeam(3, pos2).Value <> "" And CDec(hhistory(7, pos2).Value) > tcomp Then
                            GameState.T = pos2
                            rebounder = Hometeam(1, GameState.T).Value
                            tcomp = hhistory(7, GameState.T).Value
                        End If
                        pos2 = pos2 + 1
                    End While
                    pos2 = 0
                    tcomp = 0
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "SF"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    Dim pos2 As Integer = 0
                    Dim tcomp As Decimal = 0
                    While pos2 <> 12
                        If Visitorteam(3, pos2).Value <> "" And CDec(vhistory(7, pos2).Value) > tcomp Then
                            GameState.T = pos2
                            rebounder = Visitorteam(1, GameState.T).Value
                            tcomp = vhistory(7, GameState.T).Value
                        End If
                        pos2 = pos2 + 1
                    End While
                    pos2 = 0
                    tcomp = 0
                End If


            ' Band 57-59: the PF is fouled by the opposing PG. The PF group runs to 77 and
            ' includes three four-value bands, making it the widest slot group at 21 roll values.
            Case 57 To 59
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "PF"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                ' For the PF slot, the flat 20 applies when column 0 is G. F and C
                                ' codes keep their history rate.
                                If Visitorteam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "PG"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "PF"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "PG"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If
            ' Band 60-63 (four values): the PF is fouled by the opposing SG.
            Case 60 To 63
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "PF"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorteam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "SG"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "PF"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "SG"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If


            ' Band 64-67 (four values): the PF is fouled by the opposing SF.
            Case 64 To 67
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "PF"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorteam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "SF"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "PF"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "SF"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If
            ' Band 68-71 (four values): the PF is fouled by the opposing PF.
            Case 68 To 71
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "PF"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorteam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "PF"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "PF"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "PF"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If


            ' Band 72-74: the PF is fouled by the opposing C.
            Case 72 To 74
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "PF"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorteam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "C"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "PF"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "C"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If
            ' Band 75-77: the PF is fouled, and the fouler is the opposing on-court player with
            ' the largest history column 7. This branch reuses pos as the cursor.
            Case 75 To 77
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "PF"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorteam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    pos = 0
                    Dim tcomp As Decimal = 0
                    While pos <> 12
                        ' Only rows with a non-empty home slot compete, and a positive column 7
                        ' value is needed to beat the starting bar of 0.
                        If Hometeam(3, pos).Value <> "" And CDec(hhistory(7, pos).Value) > tcomp Then
                            GameState.T = pos
                            rebounder = Hometeam(1, GameState.T).Value
                            tcomp = hhistory(7, GameState.T).Value
                        End If
                        pos = pos + 1
                    End While
                    pos = 0
                    tcomp = 0
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "PF"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    pos = 0
                    Dim tcomp As Decimal = 0
                    While pos <> 12
                        If Visitorteam(3, pos).Value <> "" And CDec(vhistory(7, pos).Value) > tcomp Then
                            GameState.T = pos
                            rebounder = Visitorteam(1, GameState.T).Value
                            tcomp = vhistory(7, GameState.T).Value
                        End If
                        pos = pos + 1
                    End While
                    pos = 0
                    tcomp = 0
                End If

            ' Band 78-80: the C is fouled by the opposing PG. The C group spans rolls 78 to 95.
            Case 78 To 80
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "C"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                ' A G code in column 0 triggers the flat 20 for the C slot, the
                                ' same rule as for PF.
                                If Visitorteam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "PG"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "C"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "PG"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If
            ' Band 81-83: the C is fouled by the opposing SG.
            Case 81 To 83
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "C"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorteam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "SG"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "C"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "SG"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If

            ' Band 84-86: the C is fouled by the opposing SF.
            Case 84 To 86
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "C"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorteam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "SF"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "C"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "SF"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If

            ' Band 87-89: the C is fouled by the opposing PF.
            Case 87 To 89
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "C"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorteam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "PF"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "C"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "PF"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If

            ' Band 90-92: the C is fouled by the opposing C.
            Case 90 To 92
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "C"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorteam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Hometeam(3, GameState.T).Value = "C"
                            Case True
                                rebounder = Hometeam(1, GameState.T).Value
                                Dpercentage = hhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "C"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    While rebounder = ""
                        Select Case Visitorteam(3, GameState.T).Value = "C"
                            Case True
                                rebounder = Visitorteam(1, GameState.T).Value
                                Dpercentage = vhistory(6, GameState.T).Value
                            Case False
                                GameState.T = GameState.T + 1
                        End Select
                    End While
                End If

            ' Band 93-95: the C is fouled, and the fouler is the top history column 7 player,
            ' located with pos2.
            Case 93 To 95
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Visitorteam(3, pos).Value = "C"
                            Case True
                                shooter = Visitorteam(1, pos).Value
                                twopercentage = CInt(vhistory(0, pos).Value)
                                If Visitorteam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    Dim pos2 As Integer = 0
                    Dim tcomp As Decimal = 0
                    While pos2 <> 12
                        If Hometeam(3, pos2).Value <> "" And CDec(hhistory(7, pos2).Value) > tcomp Then
                            GameState.T = pos2
                            rebounder = Hometeam(1, GameState.T).Value
                            tcomp = hhistory(7, GameState.T).Value
                        End If
                        pos2 = pos2 + 1
                    End While
                    pos2 = 0
                    tcomp = 0
                Else
                    pos = 0
                    shooter = ""
                    While shooter = ""
                        Select Case Hometeam(3, pos).Value = "C"
                            Case True
                                shooter = Hometeam(1, pos).Value
                                twopercentage = CInt(hhistory(0, pos).Value)
                                If Hometeam(0, pos).Value = "G" Then twopercentage = 20 'icing
                                If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                    twopercentage = twopercentage / 2
                                Else
                                    If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                                End If
                            Case False
                                pos = pos + 1
                        End Select
                    End While
                    GameState.T = 0
                    rebounder = ""
                    Dim pos2 As Integer = 0
                    Dim tcomp As Decimal = 0
                    While pos2 <> 12
                        If Visitorteam(3, pos2).Value <> "" And CDec(vhistory(7, pos2).Value) > tcomp Then
                            GameState.T = pos2
                            rebounder = Visitorteam(1, GameState.T).Value
                            tcomp = vhistory(7, GameState.T).Value
                        End If
                        pos2 = pos2 + 1
                    End While
                    pos2 = 0
                    tcomp = 0
                End If


            ' Band 96 upward: neither player is chosen by a fixed slot. The fouled player is the
            ' on-court player with the largest team column 2, and the fouler is the opposing
            ' on-court player with the largest history column 7.
            Case 96 To 101
                ' tcomp is declared once for the whole case and shared by both searches, so it
                ' must be zeroed between them. Otherwise the fouler would have to beat the
                ' shooter's column 2 value.
                Dim tcomp As Decimal = 0
                If vballboard.Visible = True Then
                    pos = 0
                    shooter = ""
                    ' Walks all twelve rows instead of stopping at a match. twopercentage is
                    ' recomputed each time a row sets a new best, so after the loop it belongs to
                    ' the final winner.
                    While pos <> 12
                        ' The test is strictly greater on team column 2. With values 30, 45 and 45
                        ' on rows 0, 2 and 5, the shooter is row 2. As in the other searches, And
                        ' evaluates CDec on every row's column 2. If no value exceeds 0, shooter
                        ' stays empty.
                        If Visitorteam(3, pos).Value <> "" And CDec(Visitorteam(2, pos).Value) > tcomp Then
                            shooter = Visitorteam(1, pos).Value
                            twopercentage = CInt(vhistory(0, pos).Value)
                            ' VB gives And precedence over Or, so this reads as three
                            ' alternatives: F in the PG slot, C in the PG or SG slot, or G in the
                            ' PF or C slot. That reproduces the per-slot icing rules of the fixed
                            ' bands in a single test.
                            If Visitorteam(0, pos).Value = "F" And Visitorteam(3, pos).Value = "PG" Or _
                                Visitorteam(0, pos).Value = "C" And (Visitorteam(3, pos).Value = "PG" Or Visitorteam(3, pos).Value = "SG") Or _
                                Visitorteam(0, pos).Value = "G" And (Visitorteam(3, pos).Value = "PF" Or Visitorteam(3, pos).Value = "C") Then twopercentage = 20
                            If Visitorstats(0, pos).Style.ForeColor = Color.Red Or Visitorstats(10, pos).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            Else
                                If CInt(Visitorstats(10, pos).Value) > CInt(Visitorteam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                            End If
                            ' Records the winner's column 2 as the bar that the remaining rows
                            ' must exceed.
                            tcomp = Visitorteam(2, pos).Value
                        End If
                        pos = pos + 1
                    End While
                    pos = 0
                    tcomp = 0
                    ' T returns to 0, so a fouler search with no winner charges row 0, the same
                    ' fallback as in the other top-value bands.
                    GameState.T = 0
                    rebounder = ""
                    pos = 0
                    tcomp = 0
                    ' Home fouler search identical to the one in bands 16-18. Its winner is left
                    ' in T for hPF and Homestats.
                    While pos <> 12
                        If Hometeam(3, pos).Value <> "" And CDec(hhistory(7, pos).Value) > tcomp Then
                            GameState.T = pos
                            rebounder = Hometeam(1, GameState.T).Value
                            tcomp = hhistory(7, GameState.T).Value
                        End If
                        pos = pos + 1
                    End While
                    pos = 0
                    tcomp = 0
                Else
                    ' Home-ball mirror: the fouled home player is the on-court row with the
                    ' largest Hometeam column 2, and twopercentage follows the last improvement.
                    pos = 0
                    shooter = ""
                    While pos <> 12
                        If Hometeam(3, pos).Value <> "" And CDec(Hometeam(2, pos).Value) > tcomp Then
                            shooter = Hometeam(1, pos).Value
                            twopercentage = CInt(hhistory(0, pos).Value)
                            ' Same combined icing test, applied to the home grid's column 0 and
                            ' column 3.
                            If Hometeam(0, pos).Value = "F" And Hometeam(3, pos).Value = "PG" Or _
                                Hometeam(0, pos).Value = "C" And (Hometeam(3, pos).Value = "PG" Or Hometeam(3, pos).Value = "SG") Or _
                                Hometeam(0, pos).Value = "G" And (Hometeam(3, pos).Value = "PF" Or Hometeam(3, pos).Value = "C") Then twopercentage = 20
                            If Homestats(0, pos).Style.ForeColor = Color.Red Or Homestats(10, pos).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            Else
                                If CInt(Homestats(10, pos).Value) > CInt(Hometeam(2, pos).Value) Then twopercentage = twopercentage - 10 'Fatigued
                            End If
                            tcomp = Hometeam(2, pos).Value
                        End If
                        pos = pos + 1
                    End While
                    pos = 0
                    tcomp = 0
                    GameState.T = 0
                    rebounder = ""
                    pos = 0
                    tcomp = 0
                    ' Visitor fouler by largest vhistory column 7. The row found is charged in vPF
                    ' below.
                    While pos <> 12
                        If Visitorteam(3, pos).Value <> "" And CDec(vhistory(7, pos).Value) > tcomp Then
                            GameState.T = pos
                            rebounder = Visitorteam(1, GameState.T).Value
                            tcomp = vhistory(7, GameState.T).Value
                        End If
                        pos = pos + 1
                    End While
                    pos = 0
                    tcomp = 0
                End If
        End Select


        ' SoundIs names the sound for play_sound, so it has to be set before the call.
        SoundIs = "whistle"
        play_sound()

        ' The foul takes two seconds off GameState.time. The two-minute foul tests below read the
        ' reduced value.
        GameState.time = GameState.time - 2

        pos = 0
        ' Each row with a non-empty column 3 on either team is credited the same two seconds. Both
        ' grids are walked in one loop over rows 0 to 11, so each needs at least twelve rows.
        For pos = 0 To 11
            If Visitorteam(3, pos).Value <> "" Then
                vseconds(pos) = vseconds(pos) + 2
                ' Displayed minutes are the ceiling of seconds over 60, so any partial minute
                ' counts. 59 seconds plus 2 gives 61 and shows 2, and 0 plus 2 shows 1.
                vminutes(pos) = Math.Ceiling(vseconds(pos) / 60)
                ' Stats column 0 shows the rounded-up minutes. Its red foreground is one of the
                ' two markers that halve a fouled player's rate above.
                Visitorstats(0, pos).Value = vminutes(pos)
            End If
            If Hometeam(3, pos).Value <> "" Then
                hseconds(pos) = hseconds(pos) + 2
                hminutes(pos) = Math.Ceiling(hseconds(pos) / 60)
                Homestats(0, pos).Value = hminutes(pos)
            End If
        Next

        ' clockadjust is called only after GameState.time has been reduced and every minutes cell
        ' updated.
        clockadjust()

        ' Both substitution buttons are shown whatever the outcome of the foul.
        vsubnow.Visible = True
        hsubnow.Visible = True

        ' The same vballboard test as in the bands picks the side again. When the visitors hold
        ' the ball, the fouler's row in T is applied to the home arrays.
        If vballboard.Visible = True Then
            ' The play-by-play line names the fouling side through hraw(2), then the fouled player
            ' and the fouler. In a top-value band where no fouler qualified, rebounder is empty
            ' and the sentence shows no name.
            pxp.Text = hraw(2) & " will quickly foul here... " & shooter & " is hacked by " & rebounder & "..."
            ' The personal foul goes to hPF at the row left in GameState.T and is echoed into
            ' Homestats column 9.
            hPF(GameState.T) = hPF(GameState.T) + 1
            Homestats(9, GameState.T).Value = hPF(GameState.T)
            Homestats.Refresh()
            ' The sentence appended depends on the new count. Counts above 6 add nothing.
            Select Case hPF(GameState.T)
                Case 1
                    pxp.Text = pxp.Text & " That's his first personal foul."
                Case 2
                    pxp.Text = pxp.Text & " That's his second personal foul."
                Case 3
                    pxp.Text = pxp.Text & " That's his third personal foul."
                Case 4
                    pxp.Text = pxp.Text & " That's his fourth personal foul."
                Case 5
                    ' When GameState.Foul_Out is 5, the fifth foul ends the player's game and
                    ' havailable drops by one. With any other setting, the fifth foul is only
                    ' announced.
                    If GameState.Foul_Out = 5 Then
                        pxp.Text = pxp.Text & " That's it. He has fouled out of the game."
                        havailable = havailable - 1
                    Else
                        pxp.Text = pxp.Text & " Wow. That's his fifth personal foul."
                    End If
                ' A sixth foul fouls the player out and reduces havailable, whatever Foul_Out
                ' holds.
                Case 6
                    pxp.Text = pxp.Text & " That's it. He has fouled out of the game."
                    havailable = havailable - 1
            End Select

            ' The home team's fouls for the period go up by one and are shown on hfoulsboard.
            hQfouls = hQfouls + 1
            hfoulsboard.Text = hQfouls
            hfoulsboard.Refresh()
            ' Counted against the clock after the two-second deduction. A foul at 121 seconds
            ' becomes 119 and counts here.
            If GameState.time <= 120 Then hQ2minfouls = hQ2minfouls + 1
            ' vbonusboard belongs to the fouled visitors. Empty means they are not yet in the
            ' bonus, so this foul may be the one that puts them in.
            If vbonusboard.Text = "" Then
                ' After the fourth quarter, the fourth team foul triggers the bonus. In quarters
                ' below 5 it is the fifth. In any period, the second foul inside the last 120
                ' seconds also triggers it. Example: in quarter 3, hQfouls now at 5 gives 5 > 4
                ' and lights BONUS.
                If (GameState.quarter > 4 And hQfouls > 3) Or (GameState.quarter < 5 And hQfouls > 4) Or hQ2minfouls > 1 Then
                    vbonusboard.Text = "BONUS"
                    ' The fouled visitor becomes the free-throw shooter and the home slot is
                    ' cleared, so only one side holds a name. firstof2FT marks the coming shot as
                    ' the first of two.
                    vFTshooter = shooter
                    hFTshooter = ""
                    firstof2FT = True
                    vsubnow.Visible = True
                    hsubnow.Visible = True
                    Exit Sub
                End If
            Else
                ' Bonus already lit: every home foul gives the fouled visitor free throws the same
                ' way. If the board was empty and the threshold was not met, none of these fields
                ' are set and the method ends after the foul counts.
                vFTshooter = shooter
                hFTshooter = ""
                firstof2FT = True
                vsubnow.Visible = True
                hsubnow.Visible = True
                Exit Sub
            End If

        Else
            ' The home team holds the ball: vraw(2) labels the fouling side, and the foul is
            ' charged to the visitor row left in T.
            pxp.Text = vraw(2) & " will quickly foul here... " & shooter & " is hacked by " & rebounder & "..."
            ' vPF and Visitorstats column 9 mirror hPF and Homestats column 9 for the fouling
            ' visitor.
            vPF(GameState.T) = vPF(GameState.T) + 1
            Visitorstats(9, GameState.T).Value = vPF(GameState.T)
            Visitorstats.Refresh()
            ' Same foul-count sentences as on the home side, keyed on the visitor's new total.
            Select Case vPF(GameState.T)
                Case 1
                    pxp.Text = pxp.Text & " That's his first personal foul."
                Case 2
                    pxp.Text = pxp.Text & " That's his second personal foul."
                Case 3
                    pxp.Text = pxp.Text & " That's his third personal foul."
                Case 4
                    pxp.Text = pxp.Text & " That's his fourth personal foul."
                Case 5
                    ' A Foul_Out of 5 makes the fifth visitor foul the last one and lowers
                    ' vavailable. Otherwise the player stays in until a sixth.
                    If GameState.Foul_Out = 5 Then
                        pxp.Text = pxp.Text & " That's it. He has fouled out of the game."
                        vavailable = vavailable - 1
                    Else
                        pxp.Text = pxp.Text & " Wow. That's his fifth personal foul."
                    End If
                Case 6
                    pxp.Text = pxp.Text & " That's it. He has fouled out of the game."
                    vavailable = vavailable - 1
            End Select

            ' Visitor team fouls for the period, shown on vfoulsboard.
            vQfouls = vQfouls + 1
            vfoulsboard.Text = vQfouls
            vfoulsboard.Refresh()
            ' The two-minute count uses the same post-deduction clock as on the home side.
            If GameState.time <= 120 Then vQ2minfouls = vQ2minfouls + 1
            ' hbonusboard is the fouled home team's bonus marker. Empty means this foul is tested
            ' against the thresholds.
            If hbonusboard.Text = "" Then
                ' The same thresholds apply to vQfouls and vQ2minfouls. For example, in quarter 5
                ' a fourth visitor foul (4 > 3) lights the home bonus.
                If (GameState.quarter > 4 And vQfouls > 3) Or (GameState.quarter < 5 And vQfouls > 4) Or vQ2minfouls > 1 Then
                    hbonusboard.Text = "BONUS"
                    ' The fouled home player takes the free throws, and vFTshooter is cleared.
                    hFTshooter = shooter
                    vFTshooter = ""
                    firstof2FT = True
                    vsubnow.Visible = True
                    hsubnow.Visible = True
                    Exit Sub
                End If
            Else
                ' Home already in the bonus: the fouled home player is set as shooter, with
                ' firstof2FT marking the first of two.
                hFTshooter = shooter
                vFTshooter = ""
                firstof2FT = True
                vsubnow.Visible = True
                hsubnow.Visible = True
                Exit Sub
            End If


        End If

    End Sub

End Class
