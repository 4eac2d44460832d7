Partial Public Class Gamecenter
    Inherits Form

    ''' <summary>
    ''' Resolves one end-of-possession play where a three was called. It relies on shared form
    ''' state. Diceroll picks the outcome band and Diceroll2 is the make roll. A visible vballboard
    ''' means the visitor has the ball. Nothing here sets Diceroll to -2 or -1, and the reroll stays
    ''' within 1 to 110, so the dunk cases run only when the caller passes those values in. A
    ''' Diceroll of 0, or one outside -2 to 111, matches no outcome case, and the method ends after
    ''' the level step with no play resolved.
    ''' </summary>
    Sub playcall_fast3variant()
        ' q is a row cursor reused by most loops below, and each search sets it back to 0 first.
        ' The team grids are read at rows 0 to 11.
        Dim q As Integer = 0
        ' These are cleared first because several searches below loop While shooter = "" or
        ' defender = "" and treat any non-empty value as found.
        shooter = ""
        defender = ""
        ' The ball indicator is the only test of which side has the ball, and each later branch
        ' reads it again. In this method only the dunk and out-of-bounds cases change it. They do
        ' so after the stat lookups that depend on it, so every branch of one call sees the same
        ' offense.
        If vballboard.Visible = True Then
            ' HODRTG holds the ballhandler's history column 8 value. Only the thresholds 4 and 6
            ' below use it.
            Dim HODRTG As Decimal = 0
            ' t ends as the ballhandler's row in Visitorteam, and the same index is read from
            ' vhistory. The two grids must therefore keep each player on the same row.
            Dim t As Integer = 0
            Dim ballhandlertocompare As String = ""

            ' This walks Visitorteam column 1 until it finds ballhandler, leaving t on that row.
            ' The loop has no other exit, so ballhandler must be one of the names in that column.
            While ballhandlertocompare <> ballhandler
                ' Column 8 is read on every pass, including rows that do not match. The loop stops
                ' right after reading the matching row, so HODRTG is left holding that row's value
                ' and not a neighbour's.
                ballhandlertocompare = Visitorteam(1, t).Value
                HODRTG = vhistory(8, t).Value
                If ballhandlertocompare <> ballhandler Then
                    t = t + 1
                End If
            End While
            ' Bands 42-50, 64-71, 78-80 and 90-92 are the turnover and steal outcomes of the table
            ' below. If the ballhandler's column 8 value is above 6, these rolls are rerolled half
            ' the time (Dice4 1 to 5 out of 1 to 10). Above 4 and at most 6 gives 3 times in 10,
            ' and 4 or less never. The reroll is a fresh 1 to 110, so it can land in a bad band
            ' again or in the 99-111 foul case.
            If (Diceroll > 41 And Diceroll < 51) Or (Diceroll > 63 And Diceroll < 72) Or (Diceroll > 77 And Diceroll < 81) Or (Diceroll > 89 And Diceroll < 93) Then
                ' Dice4 is drawn only when the roll is in a listed band, so how many numbers one
                ' call takes from Dice depends on the roll. Bands 81-83 (out of bounds) and 93-98
                ' (block) are not in this test, so those rolls are never rerolled here.
                Dim Dice4 As Integer = Dice.Next(1, 11)

                If HODRTG > 6 Then
                    If Dice4 <= 5 Then
                        ' The new value replaces Diceroll in shared state, so the level step below
                        ' and the caller after return both see the reroll and not the first roll.
                        ' This test runs once per call, so a reroll such as 64 stands as a steal.
                        Diceroll = Dice.Next(1, 111)
                    End If
                ElseIf HODRTG > 4 Then
                    If Dice4 <= 3 Then
                        Diceroll = Dice.Next(1, 111)
                    End If
                End If
            End If
            ' Dice2 is drawn once, from 1 to 100, and every level remap below shares it.
            Dim Dice2 As Integer = Dice.Next(1, 101)
            ' vlevel sets levelshotmodifier, which enters every contested-three, open-three and
            ' long-two make check. It can also move Diceroll to another outcome. It runs after the
            ' reroll and sees the rerolled value. A level outside -20 to 30 matches no case and
            ' leaves levelshotmodifier as it was.
            Select Case vlevel

                ' Levels -20 to -3 get a -30 modifier and two remaps that push plays toward worse
                ' outcomes.
                Case -20 To -3
                    ' At -30, a contested three rated 40 against a defender value of 8, with
                    ' press3modifer at 0, makes only on a Diceroll2 of 2 or less (40 - 30 + 0 - 8
                    ' = 2).
                    levelshotmodifier = -30
                    ' 35-41 are the long-two cases and 60-63 the open-three cases. Here they
                    ' become contested threes, and each target value picks both a shooter case and
                    ' a defender band. 3, 6, 9 and 12 give the PG shooting over the PG, SG, SF or
                    ' PF. 18, 21, 24 and 27 give the SG over the PG, SG, SF or PF. 15 gives the
                    ' best shooter over the PF. 53, 56 and 59 give the best shooter over the PG,
                    ' SG or SF.
                    If (Diceroll >= 35 And Diceroll <= 41) Or (Diceroll >= 60 And Diceroll <= 63) Then
                        ' Over Dice2's 100 values, PG shots get 39, SG shots 35 and best-shooter
                        ' shots 26. Changing one band width shifts these totals.
                        Select Case Dice2
                            ' Dice2 never draws 0, so this band holds 9 values, not 10. The 95 To
                            ' 101 band holds only 95 to 100, which is 6 values.
                            Case 0 To 9
                                ' The twelve bands below cover 1 to 100 with no gap. At this level
                                ' a long two or open three therefore never survives, and every one
                                ' becomes a contested three.
                                Diceroll = 3
                            Case 10 To 19
                                ' A long two rolled as 36 becomes the PG shooting over the SG when
                                ' Dice2 is 10 to 19.
                                Diceroll = 6 '10.0%
                            Case 20 To 29
                                Diceroll = 9 '10.0%
                            Case 30 To 39
                                Diceroll = 12 '10.0%
                            Case 40 To 49
                                ' 18 is the lowest SG remap target, so it lands in the PG defender
                                ' band of Case 16 To 27.
                                Diceroll = 18 '10.0%
                            Case 50 To 55
                                ' Dice2 50 to 55 is only 6 values, so an SG shot over the SG comes
                                ' up 6 times in 100, against 10 for its neighbours.
                                Diceroll = 21
                            Case 56 To 60
                                ' 56 to 60 is 5 values. 15 is the only remap target in Case 13 To
                                ' 15, where the defender does not depend on Diceroll.
                                Diceroll = 15
                            Case 61 To 69
                                ' 61 to 69 holds 9 values, one fewer than the 70 To 79 band after
                                ' it.
                                Diceroll = 24
                            Case 70 To 79
                                Diceroll = 27 '10.0%
                            Case 80 To 89
                                ' 53 is the top of the 51-53 band, so the best shooter faces the
                                ' PG.
                                Diceroll = 53 '10.0%
                            Case 90 To 94
                                ' With 90 To 94 at 5 values and the last band at 6, the SG-guarded
                                ' and SF-guarded best-shooter threes differ by 1 in 100.
                                Diceroll = 56 ' 5.0%
                            Case 95 To 101
                                Diceroll = 59
                        End Select
                    ElseIf (Diceroll >= 1 And Diceroll <= 27) Or (Diceroll >= 51 And Diceroll <= 59) Then
                        ' This is an ElseIf, so a roll the first branch just turned into a
                        ' contested three is not tested again here. A long two cannot become a
                        ' contested three and then a turnover in the same call. Only rolls that
                        ' arrived as contested threes (1-27 or 51-59) reach this table.
                        Select Case Dice2
                            ' Dice2 never draws 0, so this band holds 20 values, the same as each
                            ' of the next two.
                            Case 0 To 20
                                ' 46 falls in Case 42 To 50, the out-of-bounds turnover. That case
                                ' records the turnover, moves the ball indicator and clears the
                                ' per-play state.
                                Diceroll = 46
                            Case 21 To 40 '20%
                                ' 69 falls in Case 64 To 71, a steal, which charges time - 2 and
                                ' passes "steal" to FCSB3.
                                Diceroll = 69
                            Case 41 To 60 '20%
                                ' 97 falls in Case 93 To 98, which charges time - 2 and passes
                                ' "block" to FCSB3.
                                Diceroll = 97
                            ' This band is empty on purpose in effect: the contested shot stands
                            ' for 40 of 100 draws.
                            Case 61 To 101
                        End Select
                    End If
                ' Levels -2 and -1 get -20 and -10 and only the first remap. Long twos and open
                ' threes become contested threes, but contested threes are never turned into
                ' turnovers.
                Case -2 To -1
                    ' Only -2 and -1 reach this case, so the Else arm is -1. With a rate of 40, a
                    ' defender value of 8 and press3modifer at 0, level -2 leaves a
                    ' contested-three make window of Diceroll2 1 to 12, and level -1 leaves 1 to
                    ' 22.
                    If vlevel = -2 Then
                        levelshotmodifier = -20
                    Else
                        levelshotmodifier = -10
                    End If
                    If (Diceroll >= 35 And Diceroll <= 41) Or (Diceroll >= 60 And Diceroll <= 63) Then
                        ' This is the same table and the same widths as the -20 to -3 case. A
                        ' change must be made in both places and in the home branch.
                        Select Case Dice2
                            Case 0 To 9
                                Diceroll = 3
                            Case 10 To 19
                                Diceroll = 6 '10.0%
                            Case 20 To 29
                                Diceroll = 9 '10.0%
                            Case 30 To 39
                                Diceroll = 12 '10.0%
                            Case 40 To 49
                                Diceroll = 18 '10.0%
                            Case 50 To 55
                                Diceroll = 21
                            Case 56 To 60
                                Diceroll = 15
                            Case 61 To 69
                                Diceroll = 24
                            Case 70 To 79
                                Diceroll = 27 '10.0%
                            Case 80 To 89
                                Diceroll = 53 '10.0%
                            Case 90 To 94
                                Diceroll = 56 ' 5.0%
                            Case 95 To 101
                                Diceroll = 59
                        End Select
                    End If
                ' Level 0 is neutral, with no modifier and no remap.
                Case 0
                    ' Level 0 still writes the modifier, so a value left by an earlier call is
                    ' replaced. Only levels outside -20 to 30 keep an old value.
                    levelshotmodifier = 0
                Case 1
                    ' Level 1 adds nothing to any make test, so its only effect is the remap
                    ' below.
                    levelshotmodifier = 0
                    ' In VB, And binds tighter than Or. So hdefense.SelectedIndex = 1 only adds
                    ' the listed values (the multiples of 11, plus 100), while the band tests
                    ' apply whatever hdefense holds. The bands cover the steal, turnover and block
                    ' outcomes 42-50, 64-71, 78-83 and 90-98. On a hit, Dice2 1 to 50 turns the
                    ' play into 60, an open three for the best shooter.
                    If (Diceroll >= 42 And Diceroll <= 50) Or (Diceroll >= 64 And Diceroll <= 71) Or (Diceroll >= 78 And Diceroll <= 83) Or (Diceroll >= 90 And Diceroll <= 98) Or hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        ' 50 of the 100 Dice2 draws move the play, and the rest keep their roll.
                        ' With hdefense at 1, a charge rolled as 33 or 77, or a foul rolled as 88,
                        ' 99 or 100, also gets this 50-in-100 chance of becoming an open three. 44
                        ' and 66 are already inside the bands, so listing them adds nothing.
                        If Dice2 <= 50 Then
                            ' A steal rolled as 66 can thus become the best shooter's open three.
                            ' A rate of 35 then makes on a Diceroll2 up to 45 at this level with
                            ' press3modifer at 0 (35 + 0 + 0 + 10).
                            Diceroll = 60
                        End If
                    End If
                ' Level 2 gets +10. Bad outcomes become an open three 75 times in 100. Contested
                ' threes become open ones half the time: 1-12 go to 62 (PG open), 16-27 go to 63
                ' (SG open), and 13-15 and 51-59 go to 60 (best shooter open).
                Case 2
                    ' The arms below form one If/ElseIf chain, so a roll is remapped by at most
                    ' one arm. A roll moved to 60 by the first arm is not tested again by the
                    ' contested-three arms.
                    levelshotmodifier = 10
                    ' And binds tighter than Or, so with hdefense at 1 the contested rolls 11, 22
                    ' and 55 match this first arm. They then get the 75-in-100 chance of becoming
                    ' 60 instead of the 50-in-100 arms below. When Dice2 is above 75 they keep
                    ' their value, because the ElseIf arms are skipped.
                    If (Diceroll >= 42 And Diceroll <= 50) Or (Diceroll >= 64 And Diceroll <= 71) Or (Diceroll >= 78 And Diceroll <= 83) Or (Diceroll >= 90 And Diceroll <= 98) Or hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        If Dice2 <= 75 Then '75
                            Diceroll = 60
                        End If
                    ElseIf Diceroll >= 1 And Diceroll <= 12 Then
                        ' Dice2 is shared by every arm, so one value of 50 or less upgrades
                        ' whichever contested arm matched. A PG three rolled as 7 with Dice2 at 31
                        ' becomes 62.
                        If Dice2 <= 50 Then
                            Diceroll = 62
                        End If
                    ElseIf Diceroll >= 16 And Diceroll <= 27 Then
                        If Dice2 <= 50 Then
                            Diceroll = 63
                        End If
                    ElseIf (Diceroll >= 13 And Diceroll <= 15) Or (Diceroll >= 51 And Diceroll <= 59) Then
                        If Dice2 <= 50 Then
                            Diceroll = 60
                        End If
                    End If
                ' Levels 3 to 30 get +20 and the same remaps as level 2, each at 90 in 100.
                Case 3 To 30
                    ' +20 is the largest modifier. With it, an open three rated 40 makes on a
                    ' Diceroll2 up to 70 when press3modifer is 0 (40 + 20 + 0 + 10).
                    levelshotmodifier = 20
                    ' At this level a steal rolled as 68 stays a steal only when Dice2 is 91 to
                    ' 100. Unlike level 2, the first arm and the contested arms share the same 90
                    ' cut, so hdefense at 1 does not change the odds for 11, 22 or 55.
                    If (Diceroll >= 42 And Diceroll <= 50) Or (Diceroll >= 64 And Diceroll <= 71) Or (Diceroll >= 78 And Diceroll <= 83) Or (Diceroll >= 90 And Diceroll <= 98) Or hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        If Dice2 <= 90 Then
                            Diceroll = 60
                        End If
                    ElseIf Diceroll >= 1 And Diceroll <= 12 Then
                        If Dice2 <= 90 Then
                            Diceroll = 62
                        End If
                    ElseIf Diceroll >= 16 And Diceroll <= 27 Then
                        If Dice2 <= 90 Then
                            Diceroll = 63
                        End If
                    ElseIf (Diceroll >= 13 And Diceroll <= 15) Or (Diceroll >= 51 And Diceroll <= 59) Then
                        If Dice2 <= 90 Then
                            Diceroll = 60
                        End If
                    End If
            End Select
        Else
            ' Home offense. This mirrors the visitor branch using Hometeam, hhistory and hlevel,
            ' and both must be kept in step.
            Dim HODRTG As Decimal = 0
            ' The home side keeps its own HODRTG, t and search loop. t indexes both Hometeam and
            ' hhistory, so those two grids must keep each player on the same row.
            Dim t As Integer = 0
            Dim ballhandlertocompare As String = ""

            ' Same precondition as the visitor side: ballhandler must appear in Hometeam column 1.
            While ballhandlertocompare <> ballhandler
                ballhandlertocompare = Hometeam(1, t).Value
                ' As on the visitor side, the last value read before the loop stops belongs to the
                ' matching row.
                HODRTG = hhistory(8, t).Value
                If ballhandlertocompare <> ballhandler Then
                    t = t + 1
                End If
            End While
            ' Same reroll rule as the visitor side: above 6 rerolls 5 in 10, above 4 rerolls 3 in
            ' 10.
            If (Diceroll > 41 And Diceroll < 51) Or (Diceroll > 63 And Diceroll < 72) Or (Diceroll > 77 And Diceroll < 81) Or (Diceroll > 89 And Diceroll < 93) Then
                ' These are the same bands as the visitor test, so 81-83 and 93-98 are again never
                ' rerolled.
                Dim Dice4 As Integer = Dice.Next(1, 11)

                If HODRTG > 6 Then
                    If Dice4 <= 5 Then
                        Diceroll = Dice.Next(1, 111)
                    End If
                ElseIf HODRTG > 4 Then
                    If Dice4 <= 3 Then
                        Diceroll = Dice.Next(1, 111)
                    End If
                End If
            End If
            ' On a bad-band roll, Dice supplies Dice4, then the reroll if one happens, and then
            ' this value, in that order. The visitor branch draws in the same order.
            Dim Dice2 As Integer = Dice.Next(1, 101)
            ' Same level table as the visitor side: modifiers -30, -20, -10, 0, 0, 10 and 20, with
            ' the same remaps and widths.
            Select Case hlevel
                Case -20 To -3
                    ' hlevel, not vlevel, sets the modifier when the home side has the ball, so
                    ' the two levels never mix in one call.
                    levelshotmodifier = -30
                    If (Diceroll >= 35 And Diceroll <= 41) Or (Diceroll >= 60 And Diceroll <= 63) Then
                        ' This table must stay identical to the two visitor copies. The totals of
                        ' 39, 35 and 26 in 100 for PG, SG and best-shooter threes hold only while
                        ' all three match.
                        Select Case Dice2
                            ' As on the visitor side, this band holds 9 values because Dice2 never
                            ' draws 0.
                            Case 0 To 9
                                Diceroll = 3
                            Case 10 To 19
                                Diceroll = 6 '10.0%
                            Case 20 To 29
                                Diceroll = 9 '10.0%
                            Case 30 To 39
                                Diceroll = 12 '10.0%
                            Case 40 To 49
                                Diceroll = 18 '10.0%
                            Case 50 To 55
                                Diceroll = 21
                            Case 56 To 60
                                Diceroll = 15
                            Case 61 To 69
                                Diceroll = 24
                            Case 70 To 79
                                Diceroll = 27 '10.0%
                            Case 80 To 89
                                Diceroll = 53 '10.0%
                            Case 90 To 94
                                Diceroll = 56 ' 5.0%
                            Case 95 To 101
                                Diceroll = 59
                        End Select
                    ElseIf (Diceroll >= 1 And Diceroll <= 27) Or (Diceroll >= 51 And Diceroll <= 59) Then
                        Select Case Dice2
                            ' As on the visitor side, Dice2 never draws 0, so this band holds 20
                            ' values.
                            Case 0 To 20
                                Diceroll = 46
                            Case 21 To 40 '20%
                                Diceroll = 69
                            Case 41 To 60 '20%
                                Diceroll = 97
                            ' Dice2 61 to 100 leaves the home contested three in place, 40 times
                            ' in 100.
                            Case 61 To 101
                        End Select
                    End If
                Case -2 To -1
                    ' hlevel -2 gives -20 and -1 gives -10. There is no ElseIf after the remap
                    ' below, so contested threes keep their roll at these levels.
                    If hlevel = -2 Then
                        levelshotmodifier = -20
                    Else
                        levelshotmodifier = -10
                    End If
                    If (Diceroll >= 35 And Diceroll <= 41) Or (Diceroll >= 60 And Diceroll <= 63) Then
                        Select Case Dice2
                            Case 0 To 9
                                Diceroll = 3
                            Case 10 To 19
                                Diceroll = 6 '10.0%
                            Case 20 To 29
                                Diceroll = 9 '10.0%
                            Case 30 To 39
                                Diceroll = 12 '10.0%
                            Case 40 To 49
                                Diceroll = 18 '10.0%
                            Case 50 To 55
                                Diceroll = 21
                            Case 56 To 60
                                Diceroll = 15
                            Case 61 To 69
                                Diceroll = 24
                            Case 70 To 79
                                Diceroll = 27 '10.0%
                            Case 80 To 89
                                Diceroll = 53 '10.0%
                            Case 90 To 94
                                Diceroll = 56 ' 5.0%
                            Case 95 To 101
                                Diceroll = 59
                        End Select
                    End If
                Case 0
                    ' As on the visitor side, level 0 overwrites any modifier left by an earlier
                    ' call.
                    levelshotmodifier = 0
                Case 1
                    levelshotmodifier = 0
                    ' Same precedence as the visitor side: the Vdefense test only gates the listed
                    ' values, not the bands.
                    If (Diceroll >= 42 And Diceroll <= 50) Or (Diceroll >= 64 And Diceroll <= 71) Or (Diceroll >= 78 And Diceroll <= 83) Or (Diceroll >= 90 And Diceroll <= 98) Or Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        ' With Vdefense at 1, the listed charges and fouls (33, 77, 88, 99 and
                        ' 100) share this 50-in-100 move to 60.
                        If Dice2 <= 50 Then
                            Diceroll = 60
                        End If
                    End If
                Case 2
                    levelshotmodifier = 10
                    ' With Vdefense at 1, the rolls 11, 22 and 55 take this first arm and its
                    ' 75-in-100 chance, as on the visitor side.
                    If (Diceroll >= 42 And Diceroll <= 50) Or (Diceroll >= 64 And Diceroll <= 71) Or (Diceroll >= 78 And Diceroll <= 83) Or (Diceroll >= 90 And Diceroll <= 98) Or Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        If Dice2 <= 75 Then '75
                            Diceroll = 60
                        End If
                    ElseIf Diceroll >= 1 And Diceroll <= 12 Then
                        If Dice2 <= 50 Then
                            Diceroll = 62
                        End If
                    ElseIf Diceroll >= 16 And Diceroll <= 27 Then
                        If Dice2 <= 50 Then
                            Diceroll = 63
                        End If
                    ElseIf (Diceroll >= 13 And Diceroll <= 15) Or (Diceroll >= 51 And Diceroll <= 59) Then
                        If Dice2 <= 50 Then
                            Diceroll = 60
                        End If
                    End If
                Case 3 To 30
                    levelshotmodifier = 20
                    ' This is the same 90 cut on every arm, so here the Vdefense-gated values get
                    ' the same odds as the contested arms.
                    If (Diceroll >= 42 And Diceroll <= 50) Or (Diceroll >= 64 And Diceroll <= 71) Or (Diceroll >= 78 And Diceroll <= 83) Or (Diceroll >= 90 And Diceroll <= 98) Or Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        If Dice2 <= 90 Then
                            Diceroll = 60
                        End If
                    ElseIf Diceroll >= 1 And Diceroll <= 12 Then
                        If Dice2 <= 90 Then
                            Diceroll = 62
                        End If
                    ElseIf Diceroll >= 16 And Diceroll <= 27 Then
                        If Dice2 <= 90 Then
                            Diceroll = 63
                        End If
                    ElseIf (Diceroll >= 13 And Diceroll <= 15) Or (Diceroll >= 51 And Diceroll <= 59) Then
                        If Dice2 <= 90 Then
                            Diceroll = 60
                        End If
                    End If
            End Select
        End If
        ' This is the outcome table. Dunks (-2, -1) and out-of-bounds turnovers (42-50, 81-83)
        ' finish the possession here: they move the ball indicator and clear the per-play state.
        ' Shot cases only set result flags (FGAresult, shotpointresults, possessionflip,
        ' clearballhandler) and add no points or box stats in this method. Their misses go on to
        ' checkrebound. Charges, steals, fouls and blocks are passed to FCSB3 with FCSBid.
        Select Case Diceroll
            ' This is a forced dunk by the player with a court position (non-empty column 3) and
            ' the highest column 2 value. topvalue starts at 0 and the test is strict, so only a
            ' positive value qualifies and ties keep the lower row. At least one such player must
            ' exist, because the scoring lookup below needs shooter to be a real name.
            Case -2
                ' Only the dunk and out-of-bounds cases play their sound in this method. The shot
                ' cases set SoundIs without calling play_sound here.
                SoundIs = "dunk"
                play_sound()
                Dim topvalue As Decimal = 0
                If vballboard.Visible = True Then
                    q = 0
                    shooter = ""

                    ' The loop visits all 12 rows and keeps the last strict improvement, so the
                    ' chosen row is the first one holding the top value.
                    While q <> 12
                        ' A non-empty column 3 is the test for having a court position. The
                        ' minutes loops below use the same test.
                        If Visitorteam(3, q).Value <> "" And CDec(Visitorteam(2, q).Value) > topvalue Then
                            shooter = Visitorteam(1, q).Value
                            ' topvalue takes the raw cell, so a later row must beat this player's
                            ' full column 2 value to replace him.
                            topvalue = Visitorteam(2, q).Value
                        End If
                        q = q + 1
                    End While
                    q = 0
                    topvalue = 0
                Else
                    q = 0
                    shooter = ""

                    While q <> 12
                        ' The home search uses the same rule on Hometeam columns 2 and 3, with the
                        ' same conversion of every row's column 2.
                        If Hometeam(3, q).Value <> "" And CDec(Hometeam(2, q).Value) > topvalue Then
                            shooter = Hometeam(1, q).Value
                            topvalue = Hometeam(2, q).Value
                        End If
                        q = q + 1
                    End While
                    q = 0
                    topvalue = 0
                End If

                ' When the chosen dunker already has the ball the text shows a drive; otherwise it
                ' shows a pass to him.
                If ballhandler = shooter Then
                    ' Dice.Next(1, 4) draws 1 to 3, so each of the three texts comes up 1 time in
                    ' 3.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            ' All three self-finish texts name only the shooter, because the
                            ' dunker already held the ball and no pass is described.
                            pxp.Text = "They'll get the final shot right here... " + shooter + " dribbles it in all the way and JAMS it home! Coach wanted a three there, and doesn't look happy..."
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + shooter + " takes the ball all the way in SLAMS home the finish! Coach called for a three there... uh oh..."
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + shooter + " drives in all the way through for the SLAM! That wasn't what coach drew up... He wanted a three..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            ' The passer named in these texts is the ballhandler as it stands, and
                            ' that is the player credited with the assist below.
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " dishes inside to " + shooter + ", who SLAMS it home! That's not what coach wanted..."
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " gives to " + shooter + ", who waits, gets a pick, and DUNKS it! That's not the right play, Coach wanted a three..."
                            ' Only this text variant makes the shooter the ballhandler, so it
                            ' never credits an assist below.
                            ballhandler = shooter
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " moves the ball inside to " + shooter + ", who HAMMERS home the dunk! Coach is NOT happy, he wanted an outside shot..."
                    End Select
                End If
                Dim i As Integer = 0

                ' No roll decides a dunk; Diceroll2 is cleared here.
                Diceroll2 = 0
                q = 0

                ' Every player with a column 3 position is charged the full time, rounded up to
                ' whole minutes. 61 seconds shows 2, 120 shows 2, and 0 shows 0. time must be
                ' added here before it is zeroed below.
                While q <> 12
                    ' Both lineups are charged in the same pass, whichever side had the ball.
                    If Visitorteam(3, q).Value <> "" Then
                        vseconds(q) = vseconds(q) + time
                        ' vminutes is recomputed from the running seconds total and not added to,
                        ' so rounding does not pile up. 30 seconds and then 30 more shows 1, where
                        ' rounding each play on its own would give 2.
                        vminutes(q) = Math.Ceiling(vseconds(q) / 60)
                        Visitorstats(0, q).Value = vminutes(q)
                    End If
                    If Hometeam(3, q).Value <> "" Then
                        hseconds(q) = hseconds(q) + time
                        hminutes(q) = Math.Ceiling(hseconds(q) / 60)
                        Homestats(0, q).Value = hminutes(q)
                    End If
                    q = q + 1
                End While
                ' clockadjust runs with time at 0 here, while the shot, charge, steal, foul and
                ' block cases leave it at 2 or 3.
                time = 0
                clockadjust()
                Dim twaggle As String = ""
                Dim v As Integer = 0
                If vballboard.Visible = True Then
                    twaggle = ""
                    v = 0
                    ' This finds the shooter's row by name, and the loop only ends on a match.
                    While twaggle = ""
                        ' The shooter's row is found again by name rather than kept from the
                        ' search above, so shooter must match a Visitorteam column 1 value
                        ' exactly.
                        If Visitorteam(1, v).Value = shooter Then
                            twaggle = "good"
                        Else
                            v = v + 1
                        End If
                    End While
                    twaggle = ""
                    ' A dunk always counts 2 points, one attempt and one make, with no roll.
                    vscore = vscore + 2
                    ' The score value is turned into label text, and Refresh repaints the label at
                    ' once instead of at the next paint.
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    ' vpoints, vFGA and vFGM are indexed by the shooter's Visitorteam row, so
                    ' these arrays share that grid's row order.
                    vpoints(v) = vpoints(v) + 2
                    vFGA(v) = vFGA(v) + 1
                    vFGM(v) = vFGM(v) + 1
                    ' The cell takes the running game total, so the colour tests below compare the
                    ' player's whole game and not just this basket.
                    Visitorstats(10, v).Value = vpoints(v)
                    ' The point cell turns gold once points pass column 2, and aqua at twice
                    ' column 2 or more. Aqua is checked second, so it wins. With 12 in column 2,
                    ' 13 points is gold and 24 is aqua. An aqua cell halves this player's shot
                    ' rate in the shot cases.
                    If Visitorstats(10, v).Value > Visitorteam(2, v).Value Then
                        Visitorstats(10, v).Style.ForeColor = Color.Gold
                    End If
                    ' This method only raises the colour and never sets a cell back to its
                    ' default. A player between column 2 and twice column 2 stays gold until he
                    ' reaches the aqua mark.
                    If Visitorstats(10, v).Value >= Visitorteam(2, v).Value * 2 Then
                        Visitorstats(10, v).Style.ForeColor = Color.Aqua
                    End If
                    ' The cell shows makes, then attempts. A player at 2 of 5 who dunks here then
                    ' reads 3-6.
                    Visitorstats(1, v).Value = vFGM(v) & "-" & vFGA(v)
                    ' An assist goes to the ballhandler's row only when someone else finished.
                    If ballhandler <> shooter Then
                        Dim alltherise As Integer = 0
                        Dim passerfound As String = ""
                        alltherise = 0
                        passerfound = ""
                        ' The loop has no other exit, so ballhandler must name a player in
                        ' Visitorteam column 1.
                        While passerfound = ""
                            If Visitorteam(1, alltherise).Value = ballhandler Then
                                passerfound = "good"
                            Else
                                alltherise = alltherise + 1
                            End If
                        End While
                        passerfound = ""
                        ' vAST shares row order with Visitorteam, like the points arrays, and the
                        ' new count is written straight into column 5.
                        vAST(alltherise) = vAST(alltherise) + 1
                        Visitorstats(5, alltherise).Value = vAST(alltherise)
                    End If
                    Visitorstats.Refresh()

                Else
                    twaggle = ""
                    v = 0
                    While twaggle = ""
                        If Hometeam(1, v).Value = shooter Then
                            twaggle = "good"
                        Else
                            v = v + 1
                        End If
                    End While
                    twaggle = ""
                    ' The home score and stats mirror the visitor steps, using the row found in
                    ' Hometeam and the h-prefixed arrays.
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(v) = hpoints(v) + 2
                    hFGA(v) = hFGA(v) + 1
                    hFGM(v) = hFGM(v) + 1
                    Homestats(10, v).Value = hpoints(v)
                    ' The home gold and aqua marks use Hometeam column 2, with aqua checked second
                    ' so it wins.
                    If Homestats(10, v).Value > Hometeam(2, v).Value Then
                        Homestats(10, v).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, v).Value >= Hometeam(2, v).Value * 2 Then
                        Homestats(10, v).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, v).Value = hFGM(v) & "-" & hFGA(v)
                    ' Home assists only need the finisher to differ from the ballhandler.
                    If ballhandler <> shooter Then
                        Dim alltherise As Integer = 0
                        Dim passerfound As String = ""
                        alltherise = 0
                        passerfound = ""
                        ' The same precondition applies: ballhandler must be in Hometeam column 1,
                        ' or this loop does not end.
                        While passerfound = ""
                            If Hometeam(1, alltherise).Value = ballhandler Then
                                passerfound = "good"
                            Else
                                alltherise = alltherise + 1
                            End If
                        End While
                        passerfound = ""
                        hAST(alltherise) = hAST(alltherise) + 1
                        Homestats(5, alltherise).Value = hAST(alltherise)
                    End If
                    Homestats.Refresh()
                End If
                ' Both grids are repainted again whichever side scored, because the minutes cells
                ' of both teams changed above.
                Visitorstats.Refresh()
                Homestats.Refresh()
                ' The dunk ends the possession: ballhandler is cleared and the ball indicator
                ' moves to the other side.
                ballhandler = ""
                ' The indicator is read once more and flipped only after every visitor/home branch
                ' of the dunk has run, so all those branches saw the scoring side.
                If vballboard.Visible = True Then
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If
                ' Every per-play result is reset so the next call starts from zero. The same block
                ' ends the dunk and turnover cases, and all copies must stay in step.
                shotresult = False
                allowsubs = False
                possessionflip = False
                shotresolutionpxp = ""
                shotpointresults = 0
                FGAresult = 0
                FGmade = 0
                THREEPA = 0
                THREEPM = 0
                FTAresult = 0
                FTMresult = 0
                PFresult = 0
                twopercentage = 0
                threepercentge = 0
                Dpercentage = 0
                extratimeremoved = 0
                Boardresultforballhandler = 0
                Boardballhandlerbucket = False
                thereisaDfoul = False
                clearballhandler = False
                BoardFGAresult = 0
                BoardFGmade = 0
                Boardshotpointresults = 0
                addtofouls = 0
                Fouler = ""
                ' shooter and defender are cleared last, after the scoring and assist lookups that
                ' needed shooter's name.
                shooter = ""
                defender = ""
            Case -1
                ' Same as -2, except the dunker is the player with the highest history column 1
                ' value. That is the column the three-point cases use as the base rate.
                SoundIs = "dunk"
                play_sound()
                Dim topvalue As Decimal = 0
                If vballboard.Visible = True Then
                    q = 0
                    shooter = ""

                    While q <> 12
                        ' As in the -2 case, And does not short-circuit, so vhistory column 1 of
                        ' all 12 rows goes through CDec.
                        If Visitorteam(3, q).Value <> "" And CDec(vhistory(1, q).Value) > topvalue Then
                            shooter = Visitorteam(1, q).Value
                            ' topvalue tracks the history value, not column 2, so the pick can
                            ' differ from the -2 case. A player with column 2 of 20 and history 38
                            ' wins here over one with 25 and 30, and the -2 case picks the other.
                            topvalue = vhistory(1, q).Value
                        End If
                        q = q + 1
                    End While
                    q = 0
                    topvalue = 0
                Else
                    q = 0
                    shooter = ""

                    While q <> 12
                        ' The home side uses hhistory column 1 with the same strict test, so only
                        ' a positive value qualifies.
                        If Hometeam(3, q).Value <> "" And CDec(hhistory(1, q).Value) > topvalue Then
                            shooter = Hometeam(1, q).Value
                            topvalue = hhistory(1, q).Value
                        End If
                        q = q + 1
                    End While
                    q = 0
                    topvalue = 0
                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the final shot right here... " + shooter + " dribbles it in all the way and JAMS it home! Coach is NOT happy, he wanted a three!"
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + shooter + " takes the ball all the way in SLAMS home the finish! That's not the play coach called, he wanted a three!"
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + shooter + " drives in all the way through for the SLAM! Coach is livid! He wanted a three-pointer there!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " dishes inside to " + shooter + ", who SLAMS it home! That's not the play Coach called! He wanted a three!"
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " gives to " + shooter + ", who waits, gets a pick, and DUNKS it! They didn't execute the outside shot the coach wanted..."
                            ' As in the -2 case, only this pass text hands the ball to the
                            ' shooter, so this variant credits no assist.
                            ballhandler = shooter
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " moves the ball inside to " + shooter + ", who HAMMERS home the dunk! Coach called for a three-pointer and is NOT pleased..."
                    End Select
                End If
                Dim i As Integer = 0

                Diceroll2 = 0
                q = 0

                While q <> 12
                    If Visitorteam(3, q).Value <> "" Then
                        vseconds(q) = vseconds(q) + time
                        vminutes(q) = Math.Ceiling(vseconds(q) / 60)
                        Visitorstats(0, q).Value = vminutes(q)
                    End If
                    If Hometeam(3, q).Value <> "" Then
                        hseconds(q) = hseconds(q) + time
                        hminutes(q) = Math.Ceiling(hseconds(q) / 60)
                        Homestats(0, q).Value = hminutes(q)
                    End If
                    q = q + 1
                End While
                ' The full time was charged above, and it is zeroed here before clockadjust, as in
                ' the -2 case.
                time = 0
                clockadjust()
                Dim twaggle As String = ""
                Dim v As Integer = 0
                If vballboard.Visible = True Then
                    twaggle = ""
                    v = 0
                    While twaggle = ""
                        If Visitorteam(1, v).Value = shooter Then
                            twaggle = "good"
                        Else
                            v = v + 1
                        End If
                    End While
                    twaggle = ""
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(v) = vpoints(v) + 2
                    vFGA(v) = vFGA(v) + 1
                    vFGM(v) = vFGM(v) + 1
                    Visitorstats(10, v).Value = vpoints(v)
                    If Visitorstats(10, v).Value > Visitorteam(2, v).Value Then
                        Visitorstats(10, v).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, v).Value >= Visitorteam(2, v).Value * 2 Then
                        Visitorstats(10, v).Style.ForeColor = Color.Aqua
                    End If
                    Visitorstats(1, v).Value = vFGM(v) & "-" & vFGA(v)
                    ' The assist test reads ballhandler after the text step, so it sees any change
                    ' that step made.
                    If ballhandler <> shooter Then
                        Dim alltherise As Integer = 0
                        Dim passerfound As String = ""
                        alltherise = 0
                        passerfound = ""
                        While passerfound = ""
                            If Visitorteam(1, alltherise).Value = ballhandler Then
                                passerfound = "good"
                            Else
                                alltherise = alltherise + 1
                            End If
                        End While
                        passerfound = ""
                        vAST(alltherise) = vAST(alltherise) + 1
                        Visitorstats(5, alltherise).Value = vAST(alltherise)
                    End If
                    Visitorstats.Refresh()

                Else
                    twaggle = ""
                    v = 0
                    While twaggle = ""
                        If Hometeam(1, v).Value = shooter Then
                            twaggle = "good"
                        Else
                            v = v + 1
                        End If
                    End While
                    twaggle = ""
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(v) = hpoints(v) + 2
                    hFGA(v) = hFGA(v) + 1
                    hFGM(v) = hFGM(v) + 1
                    Homestats(10, v).Value = hpoints(v)
                    If Homestats(10, v).Value > Hometeam(2, v).Value Then
                        Homestats(10, v).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, v).Value >= Hometeam(2, v).Value * 2 Then
                        Homestats(10, v).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, v).Value = hFGM(v) & "-" & hFGA(v)
                    If ballhandler <> shooter Then
                        Dim alltherise As Integer = 0
                        Dim passerfound As String = ""
                        alltherise = 0
                        passerfound = ""
                        While passerfound = ""
                            If Hometeam(1, alltherise).Value = ballhandler Then
                                passerfound = "good"
                            Else
                                alltherise = alltherise + 1
                            End If
                        End While
                        passerfound = ""
                        hAST(alltherise) = hAST(alltherise) + 1
                        Homestats(5, alltherise).Value = hAST(alltherise)
                    End If
                    Homestats.Refresh()

                End If
                Visitorstats.Refresh()
                Homestats.Refresh()
                ballhandler = ""
                ' As in the -2 case, the flip comes after both scoring branches, so it does not
                ' change which grid was credited.
                If vballboard.Visible = True Then
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If
                shotresult = False
                allowsubs = False
                possessionflip = False
                shotresolutionpxp = ""
                shotpointresults = 0
                FGAresult = 0
                FGmade = 0
                THREEPA = 0
                THREEPM = 0
                FTAresult = 0
                FTMresult = 0
                PFresult = 0
                twopercentage = 0
                threepercentge = 0
                Dpercentage = 0
                extratimeremoved = 0
                Boardresultforballhandler = 0
                Boardballhandlerbucket = False
                thereisaDfoul = False
                clearballhandler = False
                BoardFGAresult = 0
                BoardFGmade = 0
                Boardshotpointresults = 0
                addtofouls = 0
                Fouler = ""
                shooter = ""
                defender = ""

            ' Contested three by the PG. The defender band follows Diceroll: 1-3 PG, 4-6 SG, 7-9
            ' SF and 10-12 PF. The remap targets 3, 6, 9 and 12 therefore each pick one defender.
            Case 1 To 12

                If vballboard.Visible = True Then
                    q = 0
                    shooter = ""

                    ' This needs a player whose column 3 is "PG", since the loop only ends on a
                    ' match.
                    While shooter = ""
                        ' The first row with PG in column 3 wins, and a later PG row is never
                        ' reached.
                        If Visitorteam(3, q).Value = "PG" Then
                            shooter = Visitorteam(1, q).Value
                            ' The base rate is history column 1. A PG listed as C or F shoots at a
                            ' flat 20 instead.
                            threepercentge = CInt(vhistory(1, q).Value)
                            ' Column 0 values C and F get the flat 20. A G, or any other value,
                            ' keeps his own rate.
                            If Visitorteam(0, q).Value = "C" Or Visitorteam(0, q).Value = "F" Then
                                threepercentge = 20
                            End If

                            ' This fatigue rule is shared by every shooter search. A red minutes
                            ' cell or an aqua points cell halves the rate. Otherwise, scoring
                            ' above column 2 takes 10 off. A rate of 40 becomes 20 when red or
                            ' aqua, and 30 when merely above column 2. The halving comes after the
                            ' flat 20, so a C or F in this spot can drop to 10.
                            If Visitorstats(0, q).Style.ForeColor = Color.Red Or Visitorstats(10, q).Style.ForeColor = Color.Aqua Then
                                ' Halving comes before the points check, and the two tests are
                                ' If/ElseIf. A red or aqua player is halved and never also loses
                                ' the 10.
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, q).Value) > CInt(Visitorteam(2, q).Value) Then
                                ' CInt is applied to both cells. A points cell of 12 against a
                                ' column 2 of 12 is not above it, so no 10 comes off, but at 13 it
                                ' does.
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            q = q + 1
                        End If
                    End While
                    ' q is reset so the defender search starts at row 0 of the other lineup.
                    q = 0
                    ' defender is cleared again because the loop below ends on the first non-empty
                    ' value.
                    defender = ""

                    While defender = ""
                        ' And binds tighter than Or, so the unbracketed first clause reads (PG And
                        ' Diceroll < 4). The other lineup must hold the matching position, or the
                        ' loop does not end.
                        If Hometeam(3, q).Value = "PG" And Diceroll < 4 Or (Hometeam(3, q).Value = "SG" And Diceroll > 3 And Diceroll < 7) Or (Hometeam(3, q).Value = "SF" And Diceroll > 6 And Diceroll < 10) Or (Hometeam(3, q).Value = "PF" And Diceroll > 9) Then
                            ' The first row in the other lineup holding the needed position wins.
                            ' With Diceroll 7, 8 or 9, that is the first SF.
                            defender = Hometeam(1, q).Value
                            ' Dpercentage is the defender's history column 6 value, subtracted
                            ' from the make chance below.
                            Dpercentage = hhistory(6, q).Value
                        Else
                            q = q + 1
                        End If
                    End While
                Else
                    ' Home offense, with the same PG rules using Hometeam and hhistory.
                    q = 0
                    shooter = ""

                    While shooter = ""
                        ' The home PG search keeps the visitor rules: the first PG row, the C-or-F
                        ' flat 20, and then the fatigue step.
                        If Hometeam(3, q).Value = "PG" Then
                            shooter = Hometeam(1, q).Value
                            threepercentge = CInt(hhistory(1, q).Value)
                            If Hometeam(0, q).Value = "C" Or Hometeam(0, q).Value = "F" Then
                                threepercentge = 20
                            End If
                            If Homestats(0, q).Style.ForeColor = Color.Red Or Homestats(10, q).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, q).Value) > CInt(Hometeam(2, q).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            q = q + 1
                        End If
                    End While
                    q = 0
                    defender = ""

                    While defender = ""
                        ' These are the same position bands with the lineups swapped, so the
                        ' visitor lineup defends a home shot.
                        If Visitorteam(3, q).Value = "PG" And Diceroll < 4 Or (Visitorteam(3, q).Value = "SG" And Diceroll > 3 And Diceroll < 7) Or (Visitorteam(3, q).Value = "SF" And Diceroll > 6 And Diceroll < 10) Or (Visitorteam(3, q).Value = "PF" And Diceroll > 9) Then
                            defender = Visitorteam(1, q).Value
                            Dpercentage = vhistory(6, q).Value
                        Else
                            q = q + 1
                        End If
                    End While
                End If
                ' This only chooses the text. No pass stat is written in this case, whether or not
                ' the shooter had the ball.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the final shot right here... " + shooter + " races to the outside and jacks a three over " + defender + "..."
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + shooter + " quickly dribbles against " + defender + ", now he fires a three..."
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + shooter + " races to the corner, then puts up an off-balance three-pointer over " + defender + "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " passes to " + shooter + ", who quickly fires a three-pointer over " + defender + "..."
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " zips it to " + shooter + ", who lets a three-pointer go over " + defender + "..."
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " quickly dishes to " + shooter + ", guarded by " + defender + "... " + shooter + " launches a three..."
                    End Select
                End If
                ' Every player with a column 3 position is charged all but the last 2 seconds of
                ' time. time is then left at 2 for clockadjust and the steps after it. With time
                ' at 7, each player gets 5 seconds.
                q = 0

                ' Every listed player on both sides is charged the same seconds, offense and
                ' defense alike.
                While q <> 12
                    If Visitorteam(3, q).Value <> "" Then
                        ' If time is below 2, the charge is negative. With time at 1, each listed
                        ' player's seconds fall by 1.
                        vseconds(q) = vseconds(q) + time - 2
                        vminutes(q) = Math.Ceiling(vseconds(q) / 60)
                        Visitorstats(0, q).Value = vminutes(q)
                    End If
                    If Hometeam(3, q).Value <> "" Then
                        hseconds(q) = hseconds(q) + time - 2
                        hminutes(q) = Math.Ceiling(hseconds(q) / 60)
                        Homestats(0, q).Value = hminutes(q)
                    End If
                    q = q + 1
                End While
                time = 2
                ' clockadjust runs before the shot is resolved, so it sees time at 2 and the
                ' result flags as they stood on entry.
                clockadjust()
                ' The shot is a make when Diceroll2 is at or below rate + level modifier +
                ' press3modifer - defender value. For example, 40 + 10 + 0 - 8 = 42, so a
                ' Diceroll2 of 42 or less makes.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then

                    ' SoundIs is only set, and play_sound is not called in this case.
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! " + shooter + " with the three-pointer!..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " + shooter + " strikes from beyond the arc!..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " + shooter + " hits from downtown!..."
                    End Select
                    ' A make only sets result flags here. The 3 points are not added in this
                    ' method, and the possession is not flipped here either.
                    THREEPA = 1
                    THREEPM = 1
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 3
                    ' extratimeremoved is 2 on make and miss alike, matching the 2 seconds left on
                    ' time above.
                    extratimeremoved = 2
                    ' possessionflip is set only on a make. On a miss it keeps its value from
                    ' entry unless checkrebound changes it.
                    possessionflip = True
                    shotresult = True
                    ' clearballhandler is likewise set only on a make, so a miss leaves
                    ' ballhandler handling to checkrebound and later code.
                    clearballhandler = True
                Else
                    ' A miss records the attempt and passes on to checkrebound. shotresult is set
                    ' True on both make and miss.
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    ' checkrebound runs before shotresult is set to True, so it sees shotresult as
                    ' it stood on entry.
                    checkrebound()
                    shotresult = True
                End If
            ' Contested three by the best three-point shooter with a court position, guarded by
            ' the PF.
            Case 13 To 15

                ' fob holds the adjusted rate of the current pick, but each candidate is tested on
                ' his raw column 1 value. A halved leader can therefore be passed by a lower-rated
                ' player: a 40 halved to 20 is replaced by anyone above 20 raw. threepercentge
                ' ends as the adjusted rate of the last player accepted.
                Dim fob As Decimal = 0
                If vballboard.Visible = True Then

                    q = 0
                    shooter = ""

                    While q <> 12
                        ' fob starts at 0 and the test is strict. A player whose column 1 is 0 or
                        ' below is never picked, and if no listed row beats 0, shooter stays
                        ' empty.
                        If Visitorteam(3, q).Value <> "" And CDec(vhistory(1, q).Value) > fob Then
                            shooter = Visitorteam(1, q).Value
                            threepercentge = CInt(vhistory(1, q).Value)
                            ' Out-of-position shooters get a flat 20: an F at PG, a C at PG or SG,
                            ' or a G at PF or C.
                            If (Visitorteam(0, q).Value = "F" And Visitorteam(3, q).Value = "PG") Or (Visitorteam(0, q).Value = "C" And (Visitorteam(3, q).Value = "PG" Or Visitorteam(3, q).Value = "SG")) Or (Visitorteam(0, q).Value = "G" And (Visitorteam(3, q).Value = "PF" Or Visitorteam(3, q).Value = "C")) Then
                                threepercentge = 20
                            End If

                            If Visitorstats(0, q).Style.ForeColor = Color.Red Or Visitorstats(10, q).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, q).Value) > CInt(Visitorteam(2, q).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            fob = threepercentge
                        End If
                        q = q + 1
                    End While
                    ' q and fob are reset before the defender search reuses q as its row cursor.
                    q = 0
                    fob = 0
                    defender = ""

                    ' The PF search does not depend on Diceroll, so every roll from 13 to 15 draws
                    ' the same defender.
                    While defender = ""
                        ' The PF defends every 13-15 roll, so the other lineup must have one.
                        If Hometeam(3, q).Value = "PF" Then
                            defender = Hometeam(1, q).Value
                            Dpercentage = hhistory(6, q).Value
                        Else
                            q = q + 1
                        End If
                    End While
                Else
                    fob = 0
                    q = 0
                    shooter = ""

                    While q <> 12
                        ' The home best-shooter search follows the same rules, with the same
                        ' comparison of raw column 1 against the adjusted fob.
                        If Hometeam(3, q).Value <> "" And CDec(hhistory(1, q).Value) > fob Then
                            shooter = Hometeam(1, q).Value
                            threepercentge = CInt(hhistory(1, q).Value)

                            If (Hometeam(0, q).Value = "F" And Hometeam(3, q).Value = "PG") Or (Hometeam(0, q).Value = "C" And (Hometeam(3, q).Value = "PG" Or Hometeam(3, q).Value = "SG")) Or (Hometeam(0, q).Value = "G" And (Hometeam(3, q).Value = "PF" Or Hometeam(3, q).Value = "C")) Then
                                threepercentge = 20
                            End If

                            If Homestats(0, q).Style.ForeColor = Color.Red Or Homestats(10, q).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, q).Value) > CInt(Hometeam(2, q).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            fob = threepercentge
                        End If
                        q = q + 1
                    End While
                    q = 0
                    fob = 0
                    defender = ""

                    While defender = ""
                        ' For home shots, the first PF row in the visitor lineup defends.
                        If Visitorteam(3, q).Value = "PF" Then
                            defender = Visitorteam(1, q).Value
                            Dpercentage = vhistory(6, q).Value
                        Else
                            q = q + 1
                        End If
                    End While
                End If

                ' Only the text depends on whether the shooter had the ball, and no stat is
                ' changed by it.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the final shot right here... " + shooter + " quickly goes outside and jacks a three over " + defender + "..."
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + shooter + " goes one-on-one against " + defender + ", he quickly fires a three..."
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + shooter + " dribbles to the perimeter and puts up an off-balance three-pointer on " + defender + "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " passes to " + shooter + ", who quickly fires a three-pointer over " + defender + "..."
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " feeds " + shooter + ", who heaves up an off-balance three-pointer over " + defender + "..."
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " quickly dishes to " + shooter + ", guarded by " + defender + "... now " + shooter + " launches a three..."
                    End Select
                End If
                Dim i As Integer = 0

                ' Same clock rule as the PG case: time - 2 goes to each listed player, then time
                ' is set to 2.
                For i = 0 To 11

                    ' This For loop visits rows 0 to 11 once, as the While loop in the PG case
                    ' does.
                    If Visitorteam(3, i).Value <> "" Then
                        vseconds(i) = vseconds(i) + time - 2
                        vminutes(i) = Math.Ceiling(vseconds(i) / 60)
                        Visitorstats(0, i).Value = vminutes(i)
                    End If
                    If Hometeam(3, i).Value <> "" Then
                        hseconds(i) = hseconds(i) + time - 2
                        hminutes(i) = Math.Ceiling(hseconds(i) / 60)
                        Homestats(0, i).Value = hminutes(i)
                    End If
                Next
                time = 2
                clockadjust()
                ' Diceroll2 is never drawn in this method. The caller must set it before the call,
                ' or the test uses whatever value it last held. The dunk cases set it to 0.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then

                    SoundIs = "make"

                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! " + shooter + " with the three-pointer!..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " + shooter + " strikes from beyond the arc!..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " + shooter + " hits from downtown!..."
                    End Select
                    THREEPA = 1
                    THREEPM = 1
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True

                Else

                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Contested three by the SG. Defender bands are 16-18 PG, 19-21 SG, 22-24 SF and 25-27
            ' PF, matching the remap targets 18, 21, 24 and 27.
            Case 16 To 27
                If vballboard.Visible = True Then
                    q = 0
                    shooter = ""

                    While shooter = ""
                        ' The first SG row wins, and a later SG row is never reached.
                        If Visitorteam(3, q).Value = "SG" Then
                            shooter = Visitorteam(1, q).Value
                            threepercentge = CInt(vhistory(1, q).Value)

                            ' Only a C listed at SG gets the flat 20 here; F and G players keep
                            ' their own rate.
                            If Visitorteam(0, q).Value = "C" Then
                                threepercentge = 20
                            End If

                            If Visitorstats(0, q).Style.ForeColor = Color.Red Or Visitorstats(10, q).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, q).Value) > CInt(Visitorteam(2, q).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            q = q + 1
                        End If
                    End While
                    q = 0
                    defender = ""

                    While defender = ""
                        ' Each position test here is bracketed with its own bounds. A Diceroll of
                        ' 20 therefore needs an SG row in the other lineup, or the loop does not
                        ' end.
                        If (Hometeam(3, q).Value = "PG" And Diceroll < 19) Or (Hometeam(3, q).Value = "SG" And Diceroll > 18 And Diceroll < 22) Or (Hometeam(3, q).Value = "SF" And Diceroll > 21 And Diceroll < 25) Or (Hometeam(3, q).Value = "PF" And Diceroll > 24) Then
                            defender = Hometeam(1, q).Value

                            ' Dpercentage is stored in the same step as defender, so the name and
                            ' the value always come from the same row.
                            Dpercentage = hhistory(6, q).Value
                        Else
                            q = q + 1
                        End If
                    End While
                Else
                    q = 0
                    shooter = ""

                    While shooter = ""
                        ' The home SG search keeps the C-only flat 20 and the fatigue step.
                        If Hometeam(3, q).Value = "SG" Then
                            shooter = Hometeam(1, q).Value
                            threepercentge = CInt(hhistory(1, q).Value)

                            If Hometeam(0, q).Value = "C" Then
                                threepercentge = 20
                            End If

                            If Homestats(0, q).Style.ForeColor = Color.Red Or Homestats(10, q).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, q).Value) > CInt(Hometeam(2, q).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            q = q + 1
                        End If
                    End While
                    q = 0
                    defender = ""

                    While defender = ""
                        ' For home shots the visitor lineup supplies the defender, with the same
                        ' bands.
                        If (Visitorteam(3, q).Value = "PG" And Diceroll < 19) Or (Visitorteam(3, q).Value = "SG" And Diceroll > 18 And Diceroll < 22) Or (Visitorteam(3, q).Value = "SF" And Diceroll > 21 And Diceroll < 25) Or (Visitorteam(3, q).Value = "PF" And Diceroll > 24) Then
                            defender = Visitorteam(1, q).Value

                            Dpercentage = vhistory(6, q).Value
                        Else
                            q = q + 1
                        End If
                    End While
                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the final shot right here... " + shooter + " races outside and jacks a three over " + defender + "..."
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + shooter + " goes one-on-one against " + defender + ", now he fires a quick three..."
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + shooter + " races along the perimeter, then puts a three-pointer up on " + defender + "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " quickly passes to " + shooter + ", who fires a three-pointer over " + defender + "..."
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " feeds " + shooter + ", who lets a quick three-pointer go over " + defender + "..."
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " fires a pass to " + shooter + ", guarded by " + defender + "... " + shooter + " throws up a three..."
                    End Select
                End If
                Dim i As Integer = 0

                For i = 0 To 11

                    If Visitorteam(3, i).Value <> "" Then
                        vseconds(i) = vseconds(i) + time - 2
                        vminutes(i) = Math.Ceiling(vseconds(i) / 60)
                        Visitorstats(0, i).Value = vminutes(i)
                    End If
                    If Hometeam(3, i).Value <> "" Then
                        hseconds(i) = hseconds(i) + time - 2
                        hminutes(i) = Math.Ceiling(hseconds(i) / 60)
                        Homestats(0, i).Value = hminutes(i)
                    End If
                Next
                time = 2
                clockadjust()
                ' Same make test as the PG case: rate plus level plus press3modifer, less the
                ' defender value.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! " + shooter + " with the three-pointer!..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " + shooter + " strikes from beyond the arc!..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " + shooter + " hits from downtown!..."
                    End Select
                    THREEPA = 1
                    THREEPM = 1
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True

                Else

                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Charge. The clock is run here and FCSB3 resolves the rest with FCSBid "charge".
            ' 72-77 is the same outcome.
            Case 28 To 34
                Dim i As Integer = 0

                ' The clock step comes before FCSB3, so FCSB3 starts with time at 2 and the
                ' minutes already charged.
                For i = 0 To 11

                    If Visitorteam(3, i).Value <> "" Then
                        vseconds(i) = vseconds(i) + time - 2
                        vminutes(i) = Math.Ceiling(vseconds(i) / 60)
                        Visitorstats(0, i).Value = vminutes(i)
                    End If
                    If Hometeam(3, i).Value <> "" Then
                        hseconds(i) = hseconds(i) + time - 2
                        hminutes(i) = Math.Ceiling(hseconds(i) / 60)
                        Homestats(0, i).Value = hminutes(i)
                    End If
                Next
                time = 2
                clockadjust()
                ' FCSBid is shared state read by FCSB3, so it must be set before the call.
                FCSBid = "charge"
                FCSB3()
                ' In this method vsubnow and hsubnow are made visible only after charges and
                ' out-of-bounds turnovers. The steal, block and foul cases leave them as they are.
                vsubnow.Visible = True
                hsubnow.Visible = True

            ' Long two, not a three. The shooter is the player with a court position and the
            ' highest column 2 value, rated on history column 0. No defender is picked; defender
            ' stays "" and the texts below never name one.
            Case 35 To 37

                Dim fob As Decimal = 0
                fob = 0
                If vballboard.Visible = True Then

                    q = 0
                    shooter = ""

                    While q <> 12
                        ' This is the same pick as the -2 dunk: the highest column 2 among listed
                        ' players, with the first row winning a tie. And does not short-circuit,
                        ' so every row's column 2 must convert.
                        If Visitorteam(3, q).Value <> "" And CDec(Visitorteam(2, q).Value) > fob Then
                            shooter = Visitorteam(1, q).Value
                            ' The rate comes from history column 0, not column 1, even though the
                            ' pick used column 2.
                            twopercentage = CInt(vhistory(0, q).Value)

                            ' The out-of-position list of the best-shooter threes applies to twos
                            ' too. A G listed at C shoots a long two at 20 before any fatigue
                            ' step.
                            If (Visitorteam(0, q).Value = "F" And Visitorteam(3, q).Value = "PG") Or (Visitorteam(0, q).Value = "C" And (Visitorteam(3, q).Value = "PG" Or Visitorteam(3, q).Value = "SG")) Or (Visitorteam(0, q).Value = "G" And (Visitorteam(3, q).Value = "PF" Or Visitorteam(3, q).Value = "C")) Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, q).Style.ForeColor = Color.Red Or Visitorstats(10, q).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, q).Value) > CInt(Visitorteam(2, q).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            ' fob takes column 2 raw, so later rows are compared on column 2, and
                            ' the adjusted rate plays no part in the pick.
                            fob = Visitorteam(2, q).Value
                        End If
                        q = q + 1
                    End While
                    q = 0
                    fob = 0

                Else
                    q = 0
                    shooter = ""

                    While q <> 12
                        If Hometeam(3, q).Value <> "" And CDec(Hometeam(2, q).Value) > fob Then
                            shooter = Hometeam(1, q).Value
                            ' The home long two rates the player on hhistory column 0, after
                            ' picking him on Hometeam column 2.
                            twopercentage = CInt(hhistory(0, q).Value)

                            If (Hometeam(0, q).Value = "F" And Hometeam(3, q).Value = "PG") Or (Hometeam(0, q).Value = "C" And (Hometeam(3, q).Value = "PG" Or Hometeam(3, q).Value = "SG")) Or (Hometeam(0, q).Value = "G" And (Hometeam(3, q).Value = "PF" Or Hometeam(3, q).Value = "C")) Then
                                twopercentage = 20
                            End If
                            If Homestats(0, q).Style.ForeColor = Color.Red Or Homestats(10, q).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, q).Value) > CInt(Hometeam(2, q).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            fob = Hometeam(2, q).Value
                        End If
                        q = q + 1
                    End While
                    q = 0
                    fob = 0

                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the final shot right here... " + shooter + " quickly dribbles it out... Foot on the line, " + shooter + " launches a long two..."
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + shooter + " has it just inside the arc, he'll quickly fire up a long two..."
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + shooter + " quickly fires a three-pointer--no--it's a long two..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " quickly dishes out to " + shooter + ", who shoots a long two with his foot on the line..."
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " quickly passes to " + shooter + ", who shoots an open two from just inside the arc..."
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " kicks the ball to " + shooter + ", who fires a quick shot from just inside the three-point line..."
                    End Select
                End If
                Dim i As Integer = 0

                For i = 0 To 11

                    If Visitorteam(3, i).Value <> "" Then
                        vseconds(i) = vseconds(i) + time - 2
                        vminutes(i) = Math.Ceiling(vseconds(i) / 60)
                        Visitorstats(0, i).Value = vminutes(i)
                    End If
                    If Hometeam(3, i).Value <> "" Then
                        hseconds(i) = hseconds(i) + time - 2
                        hminutes(i) = Math.Ceiling(hseconds(i) / 60)
                        Homestats(0, i).Value = hminutes(i)
                    End If
                Next
                time = 2
                clockadjust()
                ' A long two is not reduced by a defender or by press3modifer, and it gets a flat
                ' +10. A rate of 45 at level -20 makes on a Diceroll2 of 35 or less. A make counts
                ' 2 points, not 3.
                If Diceroll2 <= twopercentage + levelshotmodifier + 10 Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! " + shooter + " hits the long jumper..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " + shooter + " from just inside the arc..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " + shooter + " hits the long two..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    ' shotpointresults is 2, and THREEPA and THREEPM are left as they were on
                    ' entry.
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True

                Else

                    FGAresult = 1
                    extratimeremoved = 2
                    ' A missed long two goes to checkrebound with FGAresult at 1 and no THREEPA
                    ' set.
                    checkrebound()
                    shotresult = True
                End If
            ' Same as 35-37, except the shooter is the player with the highest history column 1.
            Case 38 To 41

                Dim fob As Decimal = 0
                fob = 0
                If vballboard.Visible = True Then

                    q = 0
                    shooter = ""

                    While q <> 12
                        ' The player is picked on history column 1 but rated on column 0. Before
                        ' any flat 20 or fatigue step, a player with 38 and 45 beats one with 35
                        ' and 55 and shoots at 45.
                        If Visitorteam(3, q).Value <> "" And CDec(vhistory(1, q).Value) > fob Then
                            shooter = Visitorteam(1, q).Value
                            twopercentage = CInt(vhistory(0, q).Value)

                            If (Visitorteam(0, q).Value = "F" And Visitorteam(3, q).Value = "PG") Or (Visitorteam(0, q).Value = "C" And (Visitorteam(3, q).Value = "PG" Or Visitorteam(3, q).Value = "SG")) Or (Visitorteam(0, q).Value = "G" And (Visitorteam(3, q).Value = "PF" Or Visitorteam(3, q).Value = "C")) Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, q).Style.ForeColor = Color.Red Or Visitorstats(10, q).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, q).Value) > CInt(Visitorteam(2, q).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            ' fob holds the raw column 1 value, so the flat 20 and fatigue changes
                            ' never affect the pick here.
                            fob = vhistory(1, q).Value
                        End If
                        q = q + 1
                    End While
                    q = 0
                    fob = 0

                Else
                    q = 0
                    shooter = ""

                    While q <> 12
                        ' The home side uses the same pick and rate columns from hhistory.
                        If Hometeam(3, q).Value <> "" And CDec(hhistory(1, q).Value) > fob Then
                            shooter = Hometeam(1, q).Value
                            twopercentage = CInt(hhistory(0, q).Value)

                            If (Hometeam(0, q).Value = "F" And Hometeam(3, q).Value = "PG") Or (Hometeam(0, q).Value = "C" And (Hometeam(3, q).Value = "PG" Or Hometeam(3, q).Value = "SG")) Or (Hometeam(0, q).Value = "G" And (Hometeam(3, q).Value = "PF" Or Hometeam(3, q).Value = "C")) Then
                                twopercentage = 20
                            End If
                            If Homestats(0, q).Style.ForeColor = Color.Red Or Homestats(10, q).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, q).Value) > CInt(Hometeam(2, q).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            fob = hhistory(1, q).Value
                        End If
                        q = q + 1
                    End While
                    q = 0
                    fob = 0

                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the final shot right here... " + shooter + " races the ball to the outside... Foot on the line, " + shooter + " launches a long two..."
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + shooter + " has it just inside the arc, he'll quickly jack up a long two..."
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + shooter + " will quickly shoot a three-no--it's a long two-pointer..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " dishes out to " + shooter + ", who quickly shoots an off-balance two with his foot on the line..."
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " quickly passes to " + shooter + ", who shoots an open two from just inside the arc..."
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " kicks the ball to " + shooter + ", who races to the corner and throws up a long two..."
                    End Select
                End If
                Dim i As Integer = 0

                For i = 0 To 11

                    If Visitorteam(3, i).Value <> "" Then
                        vseconds(i) = vseconds(i) + time - 2
                        vminutes(i) = Math.Ceiling(vseconds(i) / 60)
                        Visitorstats(0, i).Value = vminutes(i)
                    End If
                    If Hometeam(3, i).Value <> "" Then
                        hseconds(i) = hseconds(i) + time - 2
                        hminutes(i) = Math.Ceiling(hseconds(i) / 60)
                        Homestats(0, i).Value = hminutes(i)
                    End If
                Next
                time = 2
                clockadjust()
                ' Same long-two test: no defender value or press3modifer, plus a flat 10.
                If Diceroll2 <= twopercentage + levelshotmodifier + 10 Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! " + shooter + " hits the long jumper..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " + shooter + " from just inside the arc..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " + shooter + " hits the long two..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True

                Else

                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Out-of-bounds turnover, with no defender and no shot roll. 81-83 is the same outcome
            ' with a 3-second clock step.
            Case 42 To 50
                ' The whistle plays at once, before the text is shown.
                SoundIs = "whistle"
                play_sound()
                ' Dice.Next(1, 9) draws 1 to 8. The first and last texts each come up 1 time in 8,
                ' and the middle three 2 times in 8.
                pxprandom = Dice.Next(1, 9)
                Select Case pxprandom
                    Case 0 To 1
                        pxp.Text = ballhandler + " steps on the line! Out of bounds! That's a turnover!"
                    Case 2 To 3
                        pxp.Text = ballhandler + " tries to get the ball outside, but throws it away! Out of bounds! That's a turnover!"
                    Case 4 To 5
                        pxp.Text = ballhandler + " loses his handle on the ball... Out of bounds! That's a turnover!"
                    Case 6 To 7
                        pxp.Text = ballhandler + " tries to kick the ball outside, but loses the ball out of bounds! That's a turnover!"
                    Case 8 To 9
                        pxp.Text = ballhandler + " lobs the ball out, but it's over everyone! Out of bounds! That's a turnover!"
                End Select
                ' Refresh repaints the text now, before the lookups and minute updates below.
                pxp.Refresh()
                vsubnow.Visible = True
                hsubnow.Visible = True
                If vballboard.Visible = True Then
                    q = 0
                    shooter = ""

                    ' shooter is borrowed as this loop's found flag ("turnover") and cleared right
                    ' after. ballhandler must appear in column 1 on this side, since the loop only
                    ' ends on a match.
                    While shooter = ""
                        ' ballhandler is read here before it is cleared at the end of this case.
                        ' The turnover goes to that row's vTO and column 8.
                        If Visitorteam(1, q).Value = ballhandler Then
                            vTO(q) = vTO(q) + 1
                            Visitorstats(8, q).Value = vTO(q)
                            Visitorstats.Refresh()
                            shooter = "turnover"
                        Else
                            q = q + 1
                        End If
                    End While
                    q = 0
                    shooter = ""
                    ' The turnover moves the ball indicator directly instead of setting
                    ' possessionflip.
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    q = 0
                    shooter = ""

                    While shooter = ""
                        ' On the home side, the turnover goes to hTO and Homestats column 8 on the
                        ' ballhandler's Hometeam row.
                        If Hometeam(1, q).Value = ballhandler Then
                            hTO(q) = hTO(q) + 1
                            Homestats(8, q).Value = hTO(q)
                            Homestats.Refresh()
                            shooter = "turnover"
                        Else
                            q = q + 1
                        End If
                    End While
                    q = 0
                    shooter = ""
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If
                Dim i As Integer = 0
                q = 0

                ' The full time is charged and then zeroed, as in the dunk cases.
                While q <> 12
                    If Visitorteam(3, q).Value <> "" Then
                        vseconds(q) = vseconds(q) + time
                        vminutes(q) = Math.Ceiling(vseconds(q) / 60)
                        Visitorstats(0, q).Value = vminutes(q)
                    End If
                    If Hometeam(3, q).Value <> "" Then
                        hseconds(q) = hseconds(q) + time
                        hminutes(q) = Math.Ceiling(hseconds(q) / 60)
                        Homestats(0, q).Value = hminutes(q)
                    End If
                    q = q + 1
                End While
                ' clockadjust runs with time at 0, as in the dunk cases.
                time = 0
                clockadjust()
                ' ballhandler is cleared only after the turnover row was found by that name.
                ballhandler = ""
                shotresult = False
                allowsubs = False
                possessionflip = False
                shotresolutionpxp = ""
                shotpointresults = 0
                FGAresult = 0
                FGmade = 0
                THREEPA = 0
                THREEPM = 0
                FTAresult = 0
                FTMresult = 0
                PFresult = 0
                twopercentage = 0
                threepercentge = 0
                Dpercentage = 0
                extratimeremoved = 0
                Boardresultforballhandler = 0
                Boardballhandlerbucket = False
                thereisaDfoul = False
                clearballhandler = False
                BoardFGAresult = 0
                BoardFGmade = 0
                Boardshotpointresults = 0
                addtofouls = 0
                Fouler = ""
                shooter = ""
                defender = ""
            ' Contested three by the best shooter, as in 13-15, but the defender follows Diceroll:
            ' 51-53 PG, 54-56 SG, 57-59 SF. The PF never guards here.
            Case 51 To 59
                Dim fob As Decimal = 0
                If vballboard.Visible = True Then
                    q = 0
                    shooter = ""

                    While q <> 12
                        ' This uses the same best-shooter pick as 13-15, including the strict test
                        ' against the adjusted fob and the CDec on every row's column 1.
                        If Visitorteam(3, q).Value <> "" And CDec(vhistory(1, q).Value) > fob Then
                            shooter = Visitorteam(1, q).Value
                            threepercentge = CInt(vhistory(1, q).Value)
                            If (Visitorteam(0, q).Value = "F" And Visitorteam(3, q).Value = "PG") Or (Visitorteam(0, q).Value = "C" And (Visitorteam(3, q).Value = "PG" Or Visitorteam(3, q).Value = "SG")) Or (Visitorteam(0, q).Value = "G" And (Visitorteam(3, q).Value = "PF" Or Visitorteam(3, q).Value = "C")) Then
                                threepercentge = 20
                            End If
                            If Visitorstats(0, q).Style.ForeColor = Color.Red Or Visitorstats(10, q).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, q).Value) > CInt(Visitorteam(2, q).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            fob = threepercentge
                        End If
                        q = q + 1
                    End While
                    q = 0
                    fob = 0
                    defender = ""

                    While defender = ""
                        ' 51-53 picks the PG, 54-56 the SG and 57-59 the SF. The remap targets 53,
                        ' 56 and 59 each sit at the top of one of these bands.
                        If (Hometeam(3, q).Value = "PG" And Diceroll < 54) Or (Hometeam(3, q).Value = "SG" And Diceroll > 53 And Diceroll < 57) Or (Hometeam(3, q).Value = "SF" And Diceroll > 56) Then
                            defender = Hometeam(1, q).Value
                            ' The defender's value comes from the same row as his name, and it is
                            ' subtracted in the make test below.
                            Dpercentage = hhistory(6, q).Value
                        Else
                            q = q + 1
                        End If
                    End While
                Else
                    fob = 0
                    q = 0
                    shooter = ""

                    While q <> 12
                        If Hometeam(3, q).Value <> "" And CDec(hhistory(1, q).Value) > fob Then
                            shooter = Hometeam(1, q).Value
                            threepercentge = CInt(hhistory(1, q).Value)
                            If (Hometeam(0, q).Value = "F" And Hometeam(3, q).Value = "PG") Or (Hometeam(0, q).Value = "C" And (Hometeam(3, q).Value = "PG" Or Hometeam(3, q).Value = "SG")) Or (Hometeam(0, q).Value = "G" And (Hometeam(3, q).Value = "PF" Or Hometeam(3, q).Value = "C")) Then
                                threepercentge = 20
                            End If
                            If Homestats(0, q).Style.ForeColor = Color.Red Or Homestats(10, q).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, q).Value) > CInt(Hometeam(2, q).Value) Then
                                threepercentge = threepercentge - 10
                            End If

                            fob = threepercentge
                        End If
                        q = q + 1
                    End While
                    q = 0
                    fob = 0
                    defender = ""

                    While defender = ""
                        ' For home shots, the visitor lineup's PG, SG or SF defends by the same
                        ' bands.
                        If (Visitorteam(3, q).Value = "PG" And Diceroll < 54) Or (Visitorteam(3, q).Value = "SG" And Diceroll > 53 And Diceroll < 57) Or (Visitorteam(3, q).Value = "SF" And Diceroll > 56) Then
                            defender = Visitorteam(1, q).Value
                            Dpercentage = vhistory(6, q).Value
                        Else
                            q = q + 1
                        End If
                    End While
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the final shot right here... " + shooter + " races to the outside and jacks a three over " + defender + "..."
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + shooter + " goes one-on-one against " + defender + ", now he fires a quick three..."
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + shooter + " races along the perimeter, then throws a three-pointer up on " + defender + "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " quickly passes to " + shooter + ", who fires a three-pointer over " + defender + "..."
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " feeds " + shooter + ", who quickly lets a three-pointer go over " + defender + "..."
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " dishes to " + shooter + ", who quickly throws an off-balance three up over " + defender + "..."
                    End Select
                End If
                Dim i As Integer = 0

                For i = 0 To 11

                    If Visitorteam(3, i).Value <> "" Then
                        vseconds(i) = vseconds(i) + time - 2
                        vminutes(i) = Math.Ceiling(vseconds(i) / 60)
                        Visitorstats(0, i).Value = vminutes(i)
                    End If
                    If Hometeam(3, i).Value <> "" Then
                        hseconds(i) = hseconds(i) + time - 2
                        hminutes(i) = Math.Ceiling(hseconds(i) / 60)
                        Homestats(0, i).Value = hminutes(i)
                    End If
                Next
                time = 2
                clockadjust()
                ' Same make test as the other contested threes, including the defender value.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! " + shooter + " with the three-pointer!..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " + shooter + " strikes from beyond the arc!..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " + shooter + " hits from downtown!..."
                    End Select
                    THREEPA = 1
                    THREEPM = 1
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Open three by the best shooter, with no defender; Dpercentage is not subtracted.
            Case 60 To 61
                Dim fob As Decimal = 0
                fob = 0
                If vballboard.Visible = True Then

                    q = 0
                    shooter = ""

                    While q <> 12
                        ' This is the same best-shooter pick as the contested cases, but no
                        ' defender search follows, so Dpercentage keeps whatever value it held on
                        ' entry and is not used.
                        If Visitorteam(3, q).Value <> "" And CDec(vhistory(1, q).Value) > fob Then
                            shooter = Visitorteam(1, q).Value
                            threepercentge = CInt(vhistory(1, q).Value)

                            If (Visitorteam(0, q).Value = "F" And Visitorteam(3, q).Value = "PG") Or (Visitorteam(0, q).Value = "C" And (Visitorteam(3, q).Value = "PG" Or Visitorteam(3, q).Value = "SG")) Or (Visitorteam(0, q).Value = "G" And (Visitorteam(3, q).Value = "PF" Or Visitorteam(3, q).Value = "C")) Then
                                threepercentge = 20
                            End If
                            If Visitorstats(0, q).Style.ForeColor = Color.Red Or Visitorstats(10, q).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, q).Value) > CInt(Visitorteam(2, q).Value) Then
                                threepercentge = threepercentge - 10
                            End If

                            fob = threepercentge
                        End If
                        q = q + 1
                    End While
                    q = 0
                    fob = 0
                Else
                    q = 0
                    shooter = ""

                    While q <> 12
                        If Hometeam(3, q).Value <> "" And CDec(hhistory(1, q).Value) > fob Then
                            shooter = Hometeam(1, q).Value
                            threepercentge = CInt(hhistory(1, q).Value)

                            If (Hometeam(0, q).Value = "F" And Hometeam(3, q).Value = "PG") Or (Hometeam(0, q).Value = "C" And (Hometeam(3, q).Value = "PG" Or Hometeam(3, q).Value = "SG")) Or (Hometeam(0, q).Value = "G" And (Hometeam(3, q).Value = "PF" Or Hometeam(3, q).Value = "C")) Then
                                threepercentge = 20
                            End If
                            If Homestats(0, q).Style.ForeColor = Color.Red Or Homestats(10, q).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, q).Value) > CInt(Hometeam(2, q).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            fob = threepercentge
                        End If
                        q = q + 1
                    End While
                    q = 0
                    fob = 0
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the final shot right here... " + shooter + " races to the perimeter and throws up an open three-pointer..."
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + shooter + " quickly finds space and jacks up an open three..."
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + shooter + " speeds past a pair of defenders and puts up an open three ball..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " quickly kicks it to " + shooter + ", who shoots an open three..."
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " quickly passes to " + shooter + ", who's wide open for three..."
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " moves the ball to " + shooter + ", who quickly launches an uncontested three..."
                    End Select
                End If
                Dim i As Integer = 0

                For i = 0 To 11

                    If Visitorteam(3, i).Value <> "" Then
                        vseconds(i) = vseconds(i) + time - 2
                        vminutes(i) = Math.Ceiling(vseconds(i) / 60)
                        Visitorstats(0, i).Value = vminutes(i)
                    End If
                    If Hometeam(3, i).Value <> "" Then
                        hseconds(i) = hseconds(i) + time - 2
                        hminutes(i) = Math.Ceiling(hseconds(i) / 60)
                        Homestats(0, i).Value = hminutes(i)
                    End If
                Next
                time = 2
                clockadjust()
                ' The open-look test adds a flat 10 and still counts press3modifer, but subtracts
                ' no defender value. A rate of 38 at level 0 with press3modifer at 0 makes on a
                ' Diceroll2 up to 48.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! An easy three points for " + shooter + "!..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " + shooter + " buries the open three!..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " + shooter + " hits the three!..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    THREEPA = 1
                    THREEPM = 1
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else

                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Open three by the PG, with the same open-look roll as 60-61.
            Case 62
                If vballboard.Visible = True Then
                    q = 0
                    shooter = ""

                    While shooter = ""
                        ' The first PG row wins, as in Case 1 To 12, and the same C-or-F rule
                        ' gives 20.
                        If Visitorteam(3, q).Value = "PG" Then
                            shooter = Visitorteam(1, q).Value
                            threepercentge = CInt(vhistory(1, q).Value)
                            If Visitorteam(0, q).Value = "C" Or Visitorteam(0, q).Value = "F" Then
                                threepercentge = 20
                            End If
                            If Visitorstats(0, q).Style.ForeColor = Color.Red Or Visitorstats(10, q).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, q).Value) > CInt(Visitorteam(2, q).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            q = q + 1
                        End If
                    End While
                    q = 0
                Else
                    q = 0
                    shooter = ""

                    While shooter = ""
                        If Hometeam(3, q).Value = "PG" Then
                            shooter = Hometeam(1, q).Value
                            threepercentge = CInt(hhistory(1, q).Value)
                            If Hometeam(0, q).Value = "C" Or Hometeam(0, q).Value = "F" Then
                                threepercentge = 20
                            End If
                            If Homestats(0, q).Style.ForeColor = Color.Red Or Homestats(10, q).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2

                            ElseIf CInt(Homestats(10, q).Value) > CInt(Hometeam(2, q).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            q = q + 1
                        End If
                    End While
                    q = 0
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the final shot right here... " + shooter + " dribbles quickly out and fires a wide-open three..."
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + shooter + " takes the ball outside and quickly jacks up an open three..."
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + shooter + " quickly dribbles into space and heaves up an open three pointer..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " quickly dishes out to " + shooter + ", who fires a wide-open three pointer..."
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " zips a pass to " + shooter + ", who quickly launches an open three..."
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " moves the ball to " + shooter + ", who quickly throws up a three-pointer..."
                    End Select
                End If
                Dim i As Integer = 0

                For i = 0 To 11

                    If Visitorteam(3, i).Value <> "" Then
                        vseconds(i) = vseconds(i) + time - 2
                        vminutes(i) = Math.Ceiling(vseconds(i) / 60)
                        Visitorstats(0, i).Value = vminutes(i)
                    End If
                    If Hometeam(3, i).Value <> "" Then
                        hseconds(i) = hseconds(i) + time - 2
                        hminutes(i) = Math.Ceiling(hseconds(i) / 60)
                        Homestats(0, i).Value = hminutes(i)
                    End If
                Next
                time = 2
                clockadjust()
                ' This is the same open-look window as 60-61: the rate, the level, press3modifer
                ' and 10.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " + shooter + "!..."
                        Case 2
                            shotresolutionpxp = "GOOD! " + shooter + " buries the open three!..."
                        Case 3
                            shotresolutionpxp = "SWISH! " + shooter + " nails the open three!..."
                            ' Only this text variant swaps the sound to "swish" after "make" was
                            ' set.
                            SoundIs = "swish"
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    THREEPA = 1
                    THREEPM = 1
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else

                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Open three by the SG, with the same open-look roll as 60-61; only a C listed at SG
            ' drops to 20.
            Case 63
                If vballboard.Visible = True Then
                    q = 0
                    shooter = ""

                    While shooter = ""
                        ' The first SG row wins, as in Case 16 To 27, with only a C dropped to 20.
                        If Visitorteam(3, q).Value = "SG" Then
                            shooter = Visitorteam(1, q).Value
                            threepercentge = CInt(vhistory(1, q).Value)

                            If Visitorteam(0, q).Value = "C" Then
                                threepercentge = 20
                            End If

                            If Visitorstats(0, q).Style.ForeColor = Color.Red Or Visitorstats(10, q).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, q).Value) > CInt(Visitorteam(2, q).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            q = q + 1
                        End If
                    End While
                    q = 0
                Else
                    q = 0
                    shooter = ""

                    While shooter = ""
                        If Hometeam(3, q).Value = "SG" Then
                            shooter = Hometeam(1, q).Value
                            threepercentge = CInt(hhistory(1, q).Value)
                            If Hometeam(0, q).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Homestats(0, q).Style.ForeColor = Color.Red Or Homestats(10, q).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, q).Value) > CInt(Hometeam(2, q).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            q = q + 1
                        End If
                    End While
                    q = 0
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the final shot right here... " + shooter + " dribbles quickly out and fires a wide-open three..."
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + shooter + " quickly takes the ball outside and jacks up an open three..."
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + shooter + " races into space and throws up an open three pointer..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " quickly dishes out to " + shooter + ", for a wide-open three pointer..."
                        Case 2
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " quickly passes out to " + shooter + ", who launches an open three..."
                        Case 3
                            pxp.Text = "They'll get the final shot right here... " + ballhandler + " moves the ball to " + shooter + ", who heaves up a three-pointer..."
                    End Select
                End If
                Dim i As Integer = 0

                For i = 0 To 11

                    If Visitorteam(3, i).Value <> "" Then
                        vseconds(i) = vseconds(i) + time - 2
                        vminutes(i) = Math.Ceiling(vseconds(i) / 60)
                        Visitorstats(0, i).Value = vminutes(i)
                    End If
                    If Hometeam(3, i).Value <> "" Then
                        hseconds(i) = hseconds(i) + time - 2
                        hminutes(i) = Math.Ceiling(hseconds(i) / 60)
                        Homestats(0, i).Value = hminutes(i)
                    End If
                Next
                time = 2
                clockadjust()
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " + shooter + "!..."
                        Case 2
                            shotresolutionpxp = "GOOD! " + shooter + " buries the open three!..."
                        Case 3
                            shotresolutionpxp = "SWISH! " + shooter + " nails the open three!..."
                            ' As in Case 62, only the third text switches the sound to "swish".
                            SoundIs = "swish"
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    THREEPA = 1
                    THREEPM = 1
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Steal, passed to FCSB3. Steals also come from 78-80 and 90-92, which charge time - 3
            ' instead.
            Case 64 To 71
                Dim i As Integer = 0

                ' time - 2 is charged to every listed player, and time is then left at 2 before
                ' FCSB3 runs.
                For i = 0 To 11

                    If Visitorteam(3, i).Value <> "" Then
                        vseconds(i) = vseconds(i) + time - 2
                        vminutes(i) = Math.Ceiling(vseconds(i) / 60)
                        Visitorstats(0, i).Value = vminutes(i)
                    End If
                    If Hometeam(3, i).Value <> "" Then
                        hseconds(i) = hseconds(i) + time - 2
                        hminutes(i) = Math.Ceiling(hseconds(i) / 60)
                        Homestats(0, i).Value = hminutes(i)
                    End If
                Next
                time = 2
                clockadjust()
                ' FCSB3 gets "steal" here and in 78-80 and 90-92. Only the clock step differs
                ' between them.
                FCSBid = "steal"
                FCSB3()
            ' This charge is handled as in 28-34, with the same clock step, FCSBid and visible
            ' vsubnow and hsubnow.
            Case 72 To 77
                Dim i As Integer = 0

                For i = 0 To 11

                    If Visitorteam(3, i).Value <> "" Then
                        vseconds(i) = vseconds(i) + time - 2
                        vminutes(i) = Math.Ceiling(vseconds(i) / 60)
                        Visitorstats(0, i).Value = vminutes(i)
                    End If
                    If Hometeam(3, i).Value <> "" Then
                        hseconds(i) = hseconds(i) + time - 2
                        hminutes(i) = Math.Ceiling(hseconds(i) / 60)
                        Homestats(0, i).Value = hminutes(i)
                    End If
                Next
                time = 2
                clockadjust()
                FCSBid = "charge"
                FCSB3()
                vsubnow.Visible = True
                hsubnow.Visible = True

            ' This steal charges time - 3 instead of time - 2. With time at 10, each listed player
            ' gets 7 seconds and time is left at 3.
            Case 78 To 80
                Dim i As Integer = 0

                For i = 0 To 11

                    If Visitorteam(3, i).Value <> "" Then
                        vseconds(i) = vseconds(i) + time - 3
                        vminutes(i) = Math.Ceiling(vseconds(i) / 60)
                        Visitorstats(0, i).Value = vminutes(i)
                    End If
                    If Hometeam(3, i).Value <> "" Then
                        hseconds(i) = hseconds(i) + time - 3
                        hminutes(i) = Math.Ceiling(hseconds(i) / 60)
                        Homestats(0, i).Value = hminutes(i)
                    End If
                Next
                time = 3
                clockadjust()
                FCSBid = "steal"
                FCSB3()
            ' Same turnover as 42-50, but players are charged time - 3 and time is left at 3
            ' instead of zeroed. This clock step runs after the possession flip.
            Case 81 To 83

                SoundIs = "whistle"
                play_sound()

                pxprandom = Dice.Next(1, 9)
                Select Case pxprandom
                    Case 0 To 1
                        pxp.Text = ballhandler + " steps on the line! Out of bounds! That's a turnover!"
                    Case 2 To 3
                        pxp.Text = ballhandler + " tries to get the ball outside, but throws it away! Out of bounds! That's a turnover!"
                    Case 4 To 5
                        pxp.Text = ballhandler + " loses his handle on the ball... Out of bounds! That's a turnover!"
                    Case 6 To 7
                        pxp.Text = ballhandler + " tries to kick the ball outside, but loses the ball out of bounds! That's a turnover!"
                    Case 8 To 9
                        pxp.Text = ballhandler + " lobs the ball out, but it's over everyone! Out of bounds! That's a turnover!"
                End Select
                pxp.Refresh()
                vsubnow.Visible = True
                hsubnow.Visible = True
                If vballboard.Visible = True Then
                    q = 0
                    shooter = ""

                    While shooter = ""
                        If Visitorteam(1, q).Value = ballhandler Then
                            vTO(q) = vTO(q) + 1
                            Visitorstats(8, q).Value = vTO(q)
                            Visitorstats.Refresh()
                            shooter = "turnover"
                        Else
                            q = q + 1
                        End If
                    End While
                    q = 0
                    shooter = ""
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    q = 0
                    shooter = ""

                    While shooter = ""
                        If Hometeam(1, q).Value = ballhandler Then
                            hTO(q) = hTO(q) + 1
                            Homestats(8, q).Value = hTO(q)
                            Homestats.Refresh()
                            shooter = "turnover"
                        Else
                            q = q + 1
                        End If
                    End While
                    q = 0
                    shooter = ""
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If
                Dim i As Integer = 0

                For i = 0 To 11

                    If Visitorteam(3, i).Value <> "" Then
                        ' This charge runs after the ball indicator has flipped. Both lineups are
                        ' charged in the same pass, so the flip does not change who is charged.
                        vseconds(i) = vseconds(i) + time - 3
                        vminutes(i) = Math.Ceiling(vseconds(i) / 60)
                        Visitorstats(0, i).Value = vminutes(i)
                    End If
                    If Hometeam(3, i).Value <> "" Then
                        hseconds(i) = hseconds(i) + time - 3
                        hminutes(i) = Math.Ceiling(hseconds(i) / 60)
                        Homestats(0, i).Value = hminutes(i)
                    End If
                Next
                ' time is left at 3 for clockadjust, while the 42-50 turnover zeroes it.
                time = 3
                clockadjust()
                ' As in 42-50, ballhandler is cleared only after the turnover lookup that needed
                ' it.
                ballhandler = ""
                shotresult = False
                allowsubs = False
                possessionflip = False
                shotresolutionpxp = ""
                shotpointresults = 0
                FGAresult = 0
                FGmade = 0
                THREEPA = 0
                THREEPM = 0
                FTAresult = 0
                FTMresult = 0
                PFresult = 0
                twopercentage = 0
                threepercentge = 0
                Dpercentage = 0
                extratimeremoved = 0
                Boardresultforballhandler = 0
                Boardballhandlerbucket = False
                thereisaDfoul = False
                clearballhandler = False
                BoardFGAresult = 0
                BoardFGmade = 0
                Boardshotpointresults = 0
                addtofouls = 0
                Fouler = ""
                shooter = ""
                defender = ""
            ' Foul passed to FCSB3 as "fouli", while 99-111 uses "foul". The defence-gated remap
            ' can also move a roll of 88 away from this case.
            Case 84 To 89
                Dim i As Integer = 0

                ' This is the clock step of the shot cases: time - 2 per listed player, with time
                ' left at 2.
                For i = 0 To 11

                    If Visitorteam(3, i).Value <> "" Then
                        vseconds(i) = vseconds(i) + time - 2
                        vminutes(i) = Math.Ceiling(vseconds(i) / 60)
                        Visitorstats(0, i).Value = vminutes(i)
                    End If
                    If Hometeam(3, i).Value <> "" Then
                        hseconds(i) = hseconds(i) + time - 2
                        hminutes(i) = Math.Ceiling(hseconds(i) / 60)
                        Homestats(0, i).Value = hminutes(i)
                    End If
                Next
                time = 2
                clockadjust()
                ' "fouli" is a different FCSBid from the "foul" of 99-111. FCSB3 alone decides
                ' what each one means.
                FCSBid = "fouli"
                FCSB3()
            ' This steal uses the 3-second clock step, as in 78-80.
            Case 90 To 92
                Dim i As Integer = 0

                For i = 0 To 11

                    If Visitorteam(3, i).Value <> "" Then
                        vseconds(i) = vseconds(i) + time - 3
                        vminutes(i) = Math.Ceiling(vseconds(i) / 60)
                        Visitorstats(0, i).Value = vminutes(i)
                    End If
                    If Hometeam(3, i).Value <> "" Then
                        hseconds(i) = hseconds(i) + time - 3
                        hminutes(i) = Math.Ceiling(hseconds(i) / 60)
                        Homestats(0, i).Value = hminutes(i)
                    End If
                Next
                time = 3
                clockadjust()
                FCSBid = "steal"
                FCSB3()
            ' Block. The -20 to -3 level remap sends contested threes here through 97.
            Case 93 To 98
                Dim i As Integer = 0

                For i = 0 To 11

                    If Visitorteam(3, i).Value <> "" Then
                        vseconds(i) = vseconds(i) + time - 2
                        vminutes(i) = Math.Ceiling(vseconds(i) / 60)
                        Visitorstats(0, i).Value = vminutes(i)
                    End If
                    If Hometeam(3, i).Value <> "" Then
                        hseconds(i) = hseconds(i) + time - 2
                        hminutes(i) = Math.Ceiling(hseconds(i) / 60)
                        Homestats(0, i).Value = hminutes(i)
                    End If
                Next
                time = 2
                clockadjust()
                ' The block is passed with the 2-second clock step, like the charge and foul
                ' cases.
                FCSBid = "block"
                FCSB3()
            ' This is the top band. Dice.Next(1, 111) reaches 110, so a rerolled play lands here
            ' 12 times in 110.
            Case 99 To 111 'foul
                Dim i As Integer = 0

                For i = 0 To 11

                    If Visitorteam(3, i).Value <> "" Then
                        vseconds(i) = vseconds(i) + time - 2
                        vminutes(i) = Math.Ceiling(vseconds(i) / 60)
                        Visitorstats(0, i).Value = vminutes(i)
                    End If
                    If Hometeam(3, i).Value <> "" Then
                        hseconds(i) = hseconds(i) + time - 2
                        hminutes(i) = Math.Ceiling(hseconds(i) / 60)
                        Homestats(0, i).Value = hminutes(i)
                    End If
                Next
                time = 2
                clockadjust()
                ' The top band reaches FCSB3 with time at 2 and FCSBid "foul".
                FCSBid = "foul"
                FCSB3()

        End Select
    End Sub

End Class
