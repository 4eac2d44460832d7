Partial Public Class Gamecenter
    Inherits Form

    ''' <summary>
    ''' Resolves one fast-break possession for the side whose ball board is showing. It first
    ''' rerolls or remaps Diceroll, then dispatches on it. Diceroll is overwritten in place, so
    ''' afterwards it holds the adjusted outcome, not the roll it arrived with. A roll outside 1 to
    ''' 111 matches no case, and only the adjustments happen.
    ''' </summary>
    Sub playcall_fastbreak()
        ' shooter and defender are blanked first because the slot searches below loop while they
        ' are empty.
        Dim c As Integer = 0
        shooter = ""
        ' Blanking defender here means any outcome that picks no defender leaves it empty rather
        ' than holding the previous possession's name. That covers the open three, the automatic
        ' baskets and every FCSB hand-off. Only the five jumper bands fill it again before the
        ' dispatch ends.
        defender = ""

        ' A visible vballboard means the visitors have the ball. Every branch below splits on it,
        ' and swapping the boards is how possession changes.
        If vballboard.Visible = True Then
            ' thb, cbh and bh are local to the visitor branch. thb will hold the handler's
            ' column-8 history value, cbh the row being tried and bh the name read from that row.
            ' The home branch declares its own copies under the same names, and the turnover
            ' reroll below reads thb.
            Dim thb As Decimal
            Dim cbh As Integer
            Dim bh As String

            thb = 0
            cbh = 0
            bh = ""
            ' Finds the handler's row by name to read thb. The only exit is a match, so a
            ' non-empty ballhandler must appear in column 1 of Visitorteam. If ballhandler is
            ' empty, the loop never runs, thb stays 0 and nothing is rerolled. With duplicate
            ' names, the first row wins.
            While bh <> ballhandler
                ' Column 1 is the name column that every name search in this routine matches
                ' against. Column 3 holds the PG, SG, SF, PF or C label that the slot searches
                ' test and the occupancy checks compare with an empty string. Column 0 holds the
                ' F, C or G letter that the shot rules check.
                bh = Visitorteam(1, cbh).Value
                ' thb is overwritten on every pass, not only on a match. The loop ends right after
                ' the matching row is read, so the value left behind is the handler's own. A value
                ' read from an earlier, non-matching row never survives into the reroll test.
                thb = vhistory(8, cbh).Value
                If bh <> ballhandler Then
                    ' cbh moves on only after a miss. On a match the While test fails at its next
                    ' check, and the loop ends with cbh still on the handler's row.
                    cbh = cbh + 1
                End If
            End While
            ' These ranges are exactly the rolls the dispatch below turns into a steal (52-53,
            ' 60-75, 84-86, 96-98) or an out-of-bounds turnover (76-80). VB's And binds tighter
            ' than Or, so the test reads as four separate ranges. No other roll is ever rerolled
            ' here.
            If Diceroll > 51 And Diceroll < 54 Or Diceroll > 59 And Diceroll < 81 Or Diceroll > 83 And Diceroll < 87 Or Diceroll > 95 And Diceroll < 99 Then
                ' roe is drawn only for a turnover roll, so other rolls take one fewer value from
                ' Dice. For example, a handler at thb 7 with a first roll of 65 gets a fresh
                ' Diceroll on roe 4 and keeps the steal on roe 6.
                Dim roe As Integer = Dice.Next(1, 11)
                ' thb is the handler's column-8 history value and is a Decimal, so fractions
                ' count. Above 6 the roll is redrawn on roe 1 to 5, half of the 1 to 10 that
                ' Dice.Next(1, 11) gives a Random. Above 4 it is redrawn on roe 1 to 3. At 4 or
                ' below it is never redrawn.
                If thb > 6 Then
                    If roe <= 5 Then
                        ' The new roll covers 1 to 110 with no bias. It can land on another
                        ' turnover, a shot, a basket or the foul band from 99 up. It is drawn
                        ' before the level tables, so they act on the new value rather than the
                        ' first one.
                        Diceroll = Dice.Next(1, 111)
                    End If
                ElseIf thb > 4 Then
                    ' This tier covers every thb above 4 up to and including 6. A handler at
                    ' exactly 6 gets the 30% redraw rather than the 50% one, and one at 4.5 is
                    ' treated the same as one at 6.
                    If roe <= 3 Then
                        ' This is the same 1-to-110 redraw as the higher tier. The new value is
                        ' not tested again, so it can itself be another turnover, and it then
                        ' stands.
                        Diceroll = Dice.Next(1, 111)
                    End If
                End If
            End If
            ' ross is drawn once and shared by every level branch. From a Random it runs 1 to 100,
            ' so each ten-wide band is a 10% chance.
            Dim ross As Integer = Dice.Next(1, 101)
            ' The level becomes a flat modifier on this possession's shot chance and a remapping
            ' of Diceroll. Below zero, good outcomes are steered to worse ones. Above zero, bad
            ' outcomes are steered to the automatic dunk at 51. A level outside -20 to 30 matches
            ' no case and leaves levelshotmodifier at its earlier value.
            Select Case vlevel
                ' vlevel drives the visitor copy of the tables. The Case ranges do not overlap, so
                ' at most one runs for a given level. Each one that runs writes levelshotmodifier
                ' before it remaps anything, so the shot math later in this routine sees this
                ' possession's level.
                Case -20 To -3
                    ' With a base of 45 and a defence of 8, this -30 drops the make line from 37
                    ' to 7.
                    levelshotmodifier = -30
                    ' An open three (31-34) becomes a contested jumper. Each decile of ross picks
                    ' one of ten targets, one in each half of a position band, so every
                    ' shooter-and-defender pairing the jumper cases can produce is equally likely.
                    ' For example, 2 is the PG guarded by the PG, 5 the PG guarded by the SG, 8
                    ' the SG on the SG and 11 the SG on the PG, up to 29, the C guarded by the SF.
                    If Diceroll >= 31 And Diceroll <= 34 Then
                        ' ross comes from Dice.Next(1, 101), so the 0 in the first band and the
                        ' 101 in the last are never drawn. Each band still holds exactly ten
                        ' drawable values, from 1 to 10 up to 91 to 100, which keeps the ten
                        ' targets equally likely.
                        Select Case ross
                            Case 0 To 10
                                Diceroll = 2
                            Case 11 To 20
                                Diceroll = 5
                            Case 21 To 30
                                Diceroll = 8
                            Case 31 To 40
                                Diceroll = 11
                            Case 41 To 50
                                ' 14 sits in the lower half of the SF band, 13 to 15, so the SF
                                ' shoots against the opposing SF.
                                Diceroll = 14
                            Case 51 To 60
                                ' 17 is in 16 to 18, which pairs the SF with the opposing PF.
                                Diceroll = 17
                            Case 61 To 70
                                ' 20 falls in 19 to 21, the PF guarded by the opposing PF.
                                Diceroll = 20
                            Case 71 To 80
                                ' 23 falls in 22 to 24, the PF guarded by the opposing C.
                                Diceroll = 23
                            Case 81 To 90
                                ' 26 falls in 25 to 27, the C guarded by the opposing C.
                                Diceroll = 26
                            Case 91 To 101
                                Diceroll = 29
                        End Select
                    ElseIf Diceroll = 35 Or Diceroll = 38 Or Diceroll = 42 Or Diceroll = 45 Or Diceroll = 48 Or Diceroll = 51 Then
                        ' Every automatic basket in this list becomes 79, which the dispatch
                        ' treats as an out-of-bounds turnover charged to the handler. 39, the
                        ' second SF dunk roll, is not in the list, so it still reaches the
                        ' dispatch as a basket.
                        Diceroll = 79
                    ElseIf Diceroll >= 1 And Diceroll <= 30 Then
                        ' This test is an ElseIf after the three remap, so a three that was just
                        ' turned into a jumper is not sent on to a turnover in the same pass. For
                        ' a jumper, ross 1 to 20 gives 76 (out of bounds), 21 to 40 gives 85
                        ' (steal) and 41 to 60 gives 94 (block).
                        Select Case ross
                            Case 0 To 20
                                Diceroll = 76
                            Case 21 To 40
                                Diceroll = 85
                            Case 41 To 60
                                Diceroll = 94
                            ' On ross 61 to 100 this empty case leaves the jumper roll as it was,
                            ' so 40% of jumpers at this level are still taken as shots, with the
                            ' -30 applied.
                            Case 61 To 101
                        End Select

                    End If
                ' Level -2 applies the same three-to-jumper and basket-to-turnover remaps, but
                ' jumpers keep their roll.
                Case -2
                    ' With a base of 45 and a defence of 8, the make line at this level is 45 - 20
                    ' - 8, which is 17.
                    levelshotmodifier = -20
                    If Diceroll >= 31 And Diceroll <= 34 Then
                        Select Case ross
                            Case 0 To 10
                                Diceroll = 2
                            Case 11 To 20
                                Diceroll = 5
                            Case 21 To 30
                                Diceroll = 8
                            Case 31 To 40
                                Diceroll = 11
                            Case 41 To 50
                                Diceroll = 14
                            Case 51 To 60
                                Diceroll = 17
                            Case 61 To 70
                                Diceroll = 20
                            Case 71 To 80
                                Diceroll = 23
                            Case 81 To 90
                                Diceroll = 26
                            Case 91 To 101
                                Diceroll = 29
                        End Select
                    ElseIf Diceroll = 35 Or Diceroll = 38 Or Diceroll = 42 Or Diceroll = 45 Or Diceroll = 48 Or Diceroll = 51 Then
                        ' The same six basket rolls go to 79 as at the lower levels, and 39 again
                        ' passes through as an SF dunk.
                        Diceroll = 79
                    End If
                ' Level -1 only turns open threes into jumpers.
                Case -1
                    ' With a base of 45 and a defence of 8, the make line is 45 - 10 - 8, which is
                    ' 27.
                    levelshotmodifier = -10
                    ' Only a roll of 31 to 34 is touched at this level. Every other roll, baskets
                    ' and turnovers included, reaches the dispatch unchanged, and only the -10 on
                    ' shots applies.
                    If Diceroll >= 31 And Diceroll <= 34 Then
                        Select Case ross
                            Case 0 To 10
                                Diceroll = 2
                            Case 11 To 20
                                Diceroll = 5
                            Case 21 To 30
                                Diceroll = 8
                            Case 31 To 40
                                Diceroll = 11
                            Case 41 To 50
                                Diceroll = 14
                            Case 51 To 60
                                Diceroll = 17
                            Case 61 To 70
                                Diceroll = 20
                            Case 71 To 80
                                Diceroll = 23
                            Case 81 To 90
                                Diceroll = 26
                            Case 91 To 101
                                Diceroll = 29
                        End Select
                    End If
                ' Level 0 adds nothing and remaps nothing.
                Case 0
                    ' Writing 0, rather than skipping the assignment, keeps a modifier set at
                    ' another level on an earlier possession out of this one.
                    levelshotmodifier = 0
                Case 1
                    levelshotmodifier = 0
                    ' The set holds every block, steal and out-of-bounds outcome: 36-37, 40-41,
                    ' 43-44, 46-47, 49-50, 52-53, 60-80, 84-86 and 93-98. The charge at 54-59 and
                    ' the fouls from 81 up are not in it. When hdefense.SelectedIndex is 1, the
                    ' repeated-digit rolls 11 to 99 and also 100 join the set, so some jumpers, a
                    ' three, a charge and some foul rolls are pulled in too. At level 1, ross 1-50
                    ' turns any of these into 51, the dunk by the highest column-2 player. Level 1
                    ' gives no shot bonus, so this remap is its only help.
                    If Diceroll >= 60 And Diceroll <= 80 Or Diceroll >= 49 And Diceroll <= 50 Or Diceroll >= 52 And Diceroll <= 53 Or Diceroll >= 46 And Diceroll <= 47 Or Diceroll >= 43 And Diceroll <= 44 Or Diceroll >= 36 And Diceroll <= 37 Or Diceroll >= 40 And Diceroll <= 41 Or Diceroll >= 84 And Diceroll <= 86 Or Diceroll >= 93 And Diceroll <= 98 Or (hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        ' The visitor branch tests hdefense, while the home branch tests Vdefense.
                        ' A jumper roll of 22, for example, joins the set only when
                        ' hdefense.SelectedIndex is 1, and then ross 30 turns it into 51 while
                        ' ross 60 leaves it a PF jumper.
                        If ross <= 50 Then
                            Diceroll = 51
                        End If
                    End If
                ' Level 2 is the only level whose two remaps use different cut-offs: ross 1 to 75
                ' for the bad-outcome set and ross 1 to 50 for jumpers. With a base of 40 and a
                ' defence of 6, its make line is 40 + 10 - 6, which is 44.
                Case 2
                    levelshotmodifier = 10
                    ' Level 2 adds +10 to shots and rescues the same bad-outcome set on ross 1 to
                    ' 75.
                    If Diceroll >= 60 And Diceroll <= 80 Or Diceroll >= 49 And Diceroll <= 50 Or Diceroll >= 52 And Diceroll <= 53 Or Diceroll >= 46 And Diceroll <= 47 Or Diceroll >= 43 And Diceroll <= 44 Or Diceroll >= 36 And Diceroll <= 37 Or Diceroll >= 40 And Diceroll <= 41 Or Diceroll >= 84 And Diceroll <= 86 Or Diceroll >= 93 And Diceroll <= 98 Or (hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        If ross <= 75 Then
                            Diceroll = 51
                        End If
                    Else
                        ' Outside that set, a jumper becomes the same slot's automatic basket half
                        ' the time. PG 1-6 goes to 45 (layup), SG 7-12 to 48, SF 13-18 to 39, PF
                        ' 19-24 to 42 and C 25-30 to 35. Threes and rolls already on a basket pass
                        ' through unchanged.
                        If Diceroll >= 1 And Diceroll <= 6 Then
                            ' Each jumper band maps to the automatic basket of the same slot, so
                            ' the player who would have taken the jumper is the one credited. For
                            ' example, a roll of 4 with ross 30 becomes the PG layup at 45. With
                            ' ross 70 it stays a PG jumper guarded by the opposing SG.
                            If ross <= 50 Then
                                Diceroll = 45
                            End If
                        ElseIf Diceroll >= 7 And Diceroll <= 12 Then
                            If ross <= 50 Then
                                Diceroll = 48
                            End If
                        ElseIf Diceroll >= 13 And Diceroll <= 18 Then
                            If ross <= 50 Then
                                Diceroll = 39
                            End If
                        ElseIf Diceroll >= 19 And Diceroll <= 24 Then
                            If ross <= 50 Then
                                Diceroll = 42
                            End If
                        ElseIf Diceroll >= 25 And Diceroll <= 30 Then
                            If ross <= 50 Then
                                Diceroll = 35
                            End If
                        End If
                    End If
                Case 3 To 30
                    ' With a base of 45 and a defence of 8, the make line is 45 + 20 - 8, which is
                    ' 57. The tier runs from level 3 up to 30, so every level in that span plays
                    ' exactly the same.
                    levelshotmodifier = 20
                    ' Levels 3 to 30 add +20 and apply both remaps on ross 1 to 90, so only one in
                    ' ten of those outcomes survives.
                    If Diceroll >= 60 And Diceroll <= 80 Or Diceroll >= 49 And Diceroll <= 50 Or Diceroll >= 52 And Diceroll <= 53 Or Diceroll >= 46 And Diceroll <= 47 Or Diceroll >= 43 And Diceroll <= 44 Or Diceroll >= 36 And Diceroll <= 37 Or Diceroll >= 40 And Diceroll <= 41 Or Diceroll >= 84 And Diceroll <= 86 Or Diceroll >= 93 And Diceroll <= 98 Or (hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        ' On ross 1 to 90 a block, steal or out-of-bounds roll becomes the
                        ' top-rated dunk. On 91 to 100 it goes to the dispatch as rolled.
                        If ross <= 90 Then
                            Diceroll = 51
                        End If
                    Else
                        If Diceroll >= 1 And Diceroll <= 6 Then
                            If ross <= 90 Then
                                Diceroll = 45
                            End If
                        ElseIf Diceroll >= 7 And Diceroll <= 12 Then
                            If ross <= 90 Then
                                Diceroll = 48
                            End If
                        ElseIf Diceroll >= 13 And Diceroll <= 18 Then
                            If ross <= 90 Then
                                Diceroll = 39
                            End If
                        ElseIf Diceroll >= 19 And Diceroll <= 24 Then
                            If ross <= 90 Then
                                Diceroll = 42
                            End If
                        ElseIf Diceroll >= 25 And Diceroll <= 30 Then
                            If ross <= 90 Then
                                Diceroll = 35
                            End If
                        End If
                    End If
            End Select
        Else

            ' Home side of the same logic, reading hhistory for the handler and hlevel for the
            ' tables. The two halves match apart from the grids they read.
            Dim thb As Decimal
            ' Each branch of the If has its own block scope, so these home copies of thb, cbh and
            ' bh are separate variables from the visitor ones, although they have the same names.
            Dim cbh As Integer
            Dim bh As String

            thb = 0
            cbh = 0
            bh = ""
            ' Same row search against Hometeam; ballhandler must be a home name or empty.
            While bh <> ballhandler
                bh = Hometeam(1, cbh).Value
                ' hhistory column 8 supplies the home handler's value. As in the visitor search,
                ' it is read on every pass and only the matching row's value remains.
                thb = hhistory(8, cbh).Value
                If bh <> ballhandler Then
                    cbh = cbh + 1
                End If
            End While

            ' Same turnover reroll as the visitor side, driven by the home handler's column-8
            ' value.
            If Diceroll > 51 And Diceroll < 54 Or Diceroll > 59 And Diceroll < 81 Or Diceroll > 83 And Diceroll < 87 Or Diceroll > 95 And Diceroll < 99 Then
                ' roe is a fresh draw for the home side. It uses the same tiers: a 50% redraw
                ' above 6 and a 30% redraw above 4 up to 6.
                Dim roe As Integer = Dice.Next(1, 11)
                If thb > 6 Then
                    If roe <= 5 Then
                        Diceroll = Dice.Next(1, 111)
                    End If
                ElseIf thb > 4 Then
                    If roe <= 3 Then
                        Diceroll = Dice.Next(1, 111)
                    End If
                End If
            End If
            ' As on the visitor side, ross is drawn after any reroll, so the level tables see the
            ' rerolled value.
            Dim ross As Integer = Dice.Next(1, 101)
            ' hlevel drives the home copy of the level tables.
            Select Case hlevel
                ' At home levels -20 to -3 the make line drops by 30. A base of 50 with a defence
                ' of 6 gives 50 - 30 - 6, which is 14.
                Case -20 To -3
                    levelshotmodifier = -30
                    If Diceroll >= 31 And Diceroll <= 34 Then
                        ' Home threes use the same ten targets, so each home shooter-and-defender
                        ' pairing from the jumper bands is equally likely.
                        Select Case ross
                            Case 0 To 10
                                Diceroll = 2
                            Case 11 To 20
                                Diceroll = 5
                            Case 21 To 30
                                Diceroll = 8
                            Case 31 To 40
                                Diceroll = 11
                            Case 41 To 50
                                Diceroll = 14
                            Case 51 To 60
                                Diceroll = 17
                            Case 61 To 70
                                Diceroll = 20
                            Case 71 To 80
                                Diceroll = 23
                            Case 81 To 90
                                Diceroll = 26
                            Case 91 To 101
                                Diceroll = 29
                        End Select
                    ElseIf Diceroll = 35 Or Diceroll = 38 Or Diceroll = 42 Or Diceroll = 45 Or Diceroll = 48 Or Diceroll = 51 Then
                        ' Home basket rolls go to 79 as well, and 39 is again left as an SF dunk.
                        Diceroll = 79
                    ElseIf Diceroll >= 1 And Diceroll <= 30 Then
                        ' The split for home jumpers is the same: ross 1 to 20 gives 76, 21 to 40
                        ' gives 85, 41 to 60 gives 94, and 61 to 100 leaves the jumper.
                        Select Case ross
                            Case 0 To 20
                                Diceroll = 76
                            Case 21 To 40
                                Diceroll = 85
                            Case 41 To 60
                                Diceroll = 94
                            Case 61 To 101
                        End Select

                    End If
                Case -2
                    ' At home level -2, a base of 50 and a defence of 6 give 50 - 20 - 6, which is
                    ' 24.
                    levelshotmodifier = -20
                    If Diceroll >= 31 And Diceroll <= 34 Then
                        Select Case ross
                            Case 0 To 10
                                Diceroll = 2
                            Case 11 To 20
                                Diceroll = 5
                            Case 21 To 30
                                Diceroll = 8
                            Case 31 To 40
                                Diceroll = 11
                            Case 41 To 50
                                Diceroll = 14
                            Case 51 To 60
                                Diceroll = 17
                            Case 61 To 70
                                Diceroll = 20
                            Case 71 To 80
                                Diceroll = 23
                            Case 81 To 90
                                Diceroll = 26
                            Case 91 To 101
                                Diceroll = 29
                        End Select
                    ElseIf Diceroll = 35 Or Diceroll = 38 Or Diceroll = 42 Or Diceroll = 45 Or Diceroll = 48 Or Diceroll = 51 Then
                        Diceroll = 79
                    End If
                Case -1
                    ' At home level -1, a base of 50 and a defence of 6 give 50 - 10 - 6, which is
                    ' 34.
                    levelshotmodifier = -10
                    If Diceroll >= 31 And Diceroll <= 34 Then
                        Select Case ross
                            Case 0 To 10
                                Diceroll = 2
                            Case 11 To 20
                                Diceroll = 5
                            Case 21 To 30
                                Diceroll = 8
                            Case 31 To 40
                                Diceroll = 11
                            Case 41 To 50
                                Diceroll = 14
                            Case 51 To 60
                                Diceroll = 17
                            Case 61 To 70
                                Diceroll = 20
                            Case 71 To 80
                                Diceroll = 23
                            Case 81 To 90
                                Diceroll = 26
                            Case 91 To 101
                                Diceroll = 29
                        End Select
                    End If
                Case 0
                    ' Home level 0 writes 0 as well, clearing any modifier left from an earlier
                    ' possession.
                    levelshotmodifier = 0
                Case 1
                    levelshotmodifier = 0
                    ' This test reads Vdefense.SelectedIndex, while the visitor branch reads
                    ' hdefense.SelectedIndex. When it is 1, a rolled 100 joins the set, and 100 is
                    ' otherwise a shooting-foul roll. On ross 1 to 50 it can then become the dunk
                    ' instead of a foul.
                    If Diceroll >= 60 And Diceroll <= 80 Or Diceroll >= 49 And Diceroll <= 50 Or Diceroll >= 52 And Diceroll <= 53 Or Diceroll >= 46 And Diceroll <= 47 Or Diceroll >= 43 And Diceroll <= 44 Or Diceroll >= 36 And Diceroll <= 37 Or Diceroll >= 40 And Diceroll <= 41 Or Diceroll >= 84 And Diceroll <= 86 Or Diceroll >= 93 And Diceroll <= 98 Or (Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        If ross <= 50 Then
                            Diceroll = 51
                        End If
                    End If
                Case 2
                    ' Home level 2 adds 10. A base of 50 and a defence of 6 give 50 + 10 - 6,
                    ' which is 54.
                    levelshotmodifier = 10
                    If Diceroll >= 60 And Diceroll <= 80 Or Diceroll >= 49 And Diceroll <= 50 Or Diceroll >= 52 And Diceroll <= 53 Or Diceroll >= 46 And Diceroll <= 47 Or Diceroll >= 43 And Diceroll <= 44 Or Diceroll >= 36 And Diceroll <= 37 Or Diceroll >= 40 And Diceroll <= 41 Or Diceroll >= 84 And Diceroll <= 86 Or Diceroll >= 93 And Diceroll <= 98 Or (Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        If ross <= 75 Then
                            Diceroll = 51
                        End If
                    Else
                        If Diceroll >= 1 And Diceroll <= 6 Then
                            ' Home jumpers at level 2 become their slot's basket on ross 1 to 50.
                            ' A roll of 19 with ross 10 becomes the PF dunk at 42.
                            If ross <= 50 Then
                                Diceroll = 45
                            End If
                        ElseIf Diceroll >= 7 And Diceroll <= 12 Then
                            If ross <= 50 Then
                                Diceroll = 48
                            End If
                        ElseIf Diceroll >= 13 And Diceroll <= 18 Then
                            If ross <= 50 Then
                                Diceroll = 39
                            End If
                        ElseIf Diceroll >= 19 And Diceroll <= 24 Then
                            If ross <= 50 Then
                                Diceroll = 42
                            End If
                        ElseIf Diceroll >= 25 And Diceroll <= 30 Then
                            If ross <= 50 Then
                                Diceroll = 35
                            End If
                        End If
                    End If
                Case 3 To 30
                    ' Home levels 3 to 30 add 20. A base of 50 and a defence of 6 give 50 + 20 -
                    ' 6, which is 64.
                    levelshotmodifier = 20
                    If Diceroll >= 60 And Diceroll <= 80 Or Diceroll >= 49 And Diceroll <= 50 Or Diceroll >= 52 And Diceroll <= 53 Or Diceroll >= 46 And Diceroll <= 47 Or Diceroll >= 43 And Diceroll <= 44 Or Diceroll >= 36 And Diceroll <= 37 Or Diceroll >= 40 And Diceroll <= 41 Or Diceroll >= 84 And Diceroll <= 86 Or Diceroll >= 93 And Diceroll <= 98 Or (Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        If ross <= 90 Then
                            Diceroll = 51
                        End If
                    Else
                        If Diceroll >= 1 And Diceroll <= 6 Then
                            ' A home PG jumper becomes the layup at 45 on ross 1 to 90. A roll of
                            ' 2 with ross 91 stays a jumper guarded by the visitor PG.
                            If ross <= 90 Then
                                Diceroll = 45
                            End If
                        ElseIf Diceroll >= 7 And Diceroll <= 12 Then
                            If ross <= 90 Then
                                Diceroll = 48
                            End If
                        ElseIf Diceroll >= 13 And Diceroll <= 18 Then
                            If ross <= 90 Then
                                Diceroll = 39
                            End If
                        ElseIf Diceroll >= 19 And Diceroll <= 24 Then
                            If ross <= 90 Then
                                Diceroll = 42
                            End If
                        ElseIf Diceroll >= 25 And Diceroll <= 30 Then
                            If ross <= 90 Then
                                Diceroll = 35
                            End If
                        End If
                    End If
            End Select
        End If
        ' Outcome bands are as follows. 1-30 are two-point jumpers by slot, six rolls each, in the
        ' order PG, SG, SF, PF, C. 31-34 is an open three. 35, 38-39, 42, 45, 48 and 51 are
        ' automatic baskets, and the two-roll gaps between them go to FCSB as 'blocki'. 52-53,
        ' 68-71 and 96-98 are 'steali'; 54-59 'charge'; 60-67, 72-75 and 84-86 'steal'; 76-80 out
        ' of bounds. 81-83 and 99-111 are 'foul', 87-89 a shooting foul, 90-92 'fouli' and 93-95
        ' 'block'. The reroll ranges and level tables name these numbers directly, so moving a
        ' band means changing them too.
        Select Case Diceroll

            ' PG jumper. Rolls 1-3 put the home PG on him and 4-6 the home SG. This split,
            ' repeated in every jumper band, is why the level tables aim threes at 2, 5, 8 and so
            ' on.
            Case 1 To 6
                ' The board test picks the shooting team. The shooter comes from that team's grid
                ' and the defender from the other team's, so the two halves of this If read
                ' opposite grids for the same jumper.
                If vballboard.Visible = True Then
                    ' The shooter and defender searches share c, so it is reset to 0 before each
                    ' one and both scans start from the top row.
                    c = 0
                    shooter = ""
                    ' Loops until a PG is found, and a match is the only exit, so the lineup must
                    ' always have a PG in column 3. The first PG row wins.
                    While shooter = ""
                        If Visitorteam(3, c).Value = "PG" Then
                            shooter = Visitorteam(1, c).Value
                            ' The base chance comes from column 0 of this player's history row.
                            twopercentage = CInt(vhistory(0, c).Value)
                            ' A row whose column 0 is 'F' or 'C' filling the PG slot shoots at a
                            ' flat 20 instead of its own figure.
                            If Visitorteam(0, c).Value = "F" Or Visitorteam(0, c).Value = "C" Then
                                twopercentage = 20
                            End If
                            ' Only one penalty applies. A red minutes cell or an aqua points cell
                            ' halves the chance. Otherwise, scoring above the column-2 value costs
                            ' 10. Aqua is the colour the basket code sets at twice column 2. With
                            ' column 2 at 10 and a base of 50, 12 points gives 40 and 20 points
                            ' gives 25.
                            If Visitorstats(0, c).Style.ForeColor = Color.Red Or Visitorstats(10, c).Style.ForeColor = Color.Aqua Then
                                ' Halving comes after the flat 20 override. An F or C filling the
                                ' PG slot with a red minutes cell therefore shoots at 10, not 20.
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, c).Value) > CInt(Visitorteam(2, c).Value) Then
                                ' CInt is applied to both cells, so both must hold numeric text.
                                ' The cut is a flat 10 however far the points are over, whether
                                ' one point over or several points short of twice column 2.
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            c = c + 1
                        End If
                    End While
                    ' The defender search starts again from row 0, this time in the other team's
                    ' grid.
                    c = 0
                    defender = ""
                    While defender = ""
                        ' Each side of the Or is its own slot-and-range test because And binds
                        ' first. Like the shooter search, this needs the matching home slot
                        ' filled.
                        If Hometeam(3, c).Value = "PG" And Diceroll <= 3 Or Hometeam(3, c).Value = "SG" And Diceroll >= 4 Then
                            ' Only the name and the column-6 value are taken from the defender.
                            ' His own minutes and points colours have no effect on the shot.
                            defender = Hometeam(1, c).Value
                            ' Dpercentage comes from column 6 and is subtracted straight from the
                            ' shot chance.
                            Dpercentage = hhistory(6, c).Value
                        Else
                            c = c + 1
                        End If
                    End While
                Else
                    ' Home possession: the shooter comes from Hometeam and the defender from
                    ' Visitorteam, with the same rules.
                    c = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, c).Value = "PG" Then
                            shooter = Hometeam(1, c).Value
                            ' hhistory column 0 gives the home shooter's base. CInt rounds a
                            ' fractional value to the nearest whole number, with halves going to
                            ' the even side, so 44.5 gives 44 and 45.5 gives 46.
                            twopercentage = CInt(hhistory(0, c).Value)
                            If Hometeam(0, c).Value = "F" Or Hometeam(0, c).Value = "C" Then
                                twopercentage = 20
                            End If
                            ' The home penalties read Homestats, so only the home box score
                            ' decides whether a home shooter is halved or cut by 10.
                            If Homestats(0, c).Style.ForeColor = Color.Red Or Homestats(10, c).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, c).Value) > CInt(Hometeam(2, c).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0
                    defender = ""
                    While defender = ""
                        ' A home PG jumper on 1 to 3 is guarded by the visitor PG, and on 4 to 6
                        ' by the visitor SG.
                        If Visitorteam(3, c).Value = "PG" And Diceroll <= 3 Or Visitorteam(3, c).Value = "SG" And Diceroll >= 4 Then
                            defender = Visitorteam(1, c).Value
                            ' vhistory column 6 supplies the visitor defender's value, which is
                            ' subtracted from the home shot.
                            Dpercentage = vhistory(6, c).Value
                        Else
                            c = c + 1
                        End If
                    End While
                End If
                ' Whether the handler is the shooter only changes the wording. The shot math is
                ' the same.
                If ballhandler = shooter Then
                    ' From a Random, Dice.Next(1, 4) returns 1, 2 or 3, so each of the three lines
                    ' is equally likely.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            ' The line goes straight into pxp.Text. Unlike the out-of-bounds case,
                            ' this case makes no explicit pxp.Refresh call.
                            pxp.Text = shooter + " quickly dribbles and fires a jumper over " + defender + "..."
                        Case 2
                            pxp.Text = shooter + " quickly goes in against " + defender + " and shoots a jumper..."
                        Case 3
                            pxp.Text = shooter + " quickly drives and shoots over " + defender + "..."
                    End Select
                Else
                    ' A separate draw picks among the three pass lines, which name the handler,
                    ' the shooter and the defender.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " quickly kicks to " + shooter + ", who fires a shot over " + defender + "..."
                        Case 2
                            pxp.Text = ballhandler + " fires a quick pass to " + shooter + ", who shoots a jumper over " + defender + "..."
                        Case 3
                            pxp.Text = ballhandler + " passes to " + shooter + ", who quickly drives and shoots against " + defender + "..."
                    End Select
                End If

                ' A fast-break jumper uses 4 seconds. They are taken before minutes are credited
                ' and before clockadjust runs.
                time = time - 4

                ' Q walks rows 0 to 11 of both grids in one loop and stops when it reaches 12.
                ' Every row of both teams is looked at on each jumper.
                Dim Q As Integer = 0

                ' Credits the same seconds to every row of both teams with a non-empty column 3,
                ' across all 12 rows. Minutes are rounded up, so 61 seconds shows as 2 and a first
                ' 4 seconds shows as 1.
                While Q <> 12
                    ' Seconds are added to the running total before rounding. A row at 59 seconds
                    ' moves to 63, and its minutes cell goes from 1 to 2.
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 4
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        ' hseconds and hminutes are updated for the same row index as the visitor
                        ' arrays. Both teams are credited on every possession, whichever side has
                        ' the ball.
                        hseconds(Q) = hseconds(Q) + 4
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                ' clockadjust runs only after the game clock and every row's minutes have both
                ' been charged for this jumper.
                clockadjust()
                ' The shot scores if Diceroll2 is at or under (base + level) - defence. Base 45,
                ' level +10 and defence 8 give 47. A negative line means no Diceroll2 of 0 or more
                ' can score.
                If Diceroll2 <= (twopercentage + levelshotmodifier) - Dpercentage Then
                    ' The sound name is only stored here. Unlike the automatic baskets, this path
                    ' does not call play_sound.
                    SoundIs = "make"
                    ' One of three make lines is picked and left in shotresolutionpxp. It is not
                    ' written to pxp.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A nice shot from " + shooter + "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " + shooter + " with the nice shot..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " + shooter + " hits the shot..."
                    End Select
                    ' A make only sets result flags here. This path does not touch the score, box
                    ' score or ball boards.
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    ' extratimeremoved records 2 seconds on top of the 4 already taken. This
                    ' routine does not subtract them from time itself.
                    extratimeremoved = 2
                    ' possessionflip and clearballhandler are only raised here. The boards are not
                    ' swapped, and ballhandler keeps its value when this routine returns.
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    ' On a miss, the attempt and the extra 2 seconds are set before checkrebound
                    ' is called, and shotresult is set only after it returns.
                    FGAresult = 1
                    extratimeremoved = 2
                    ' checkrebound runs with FGAresult and extratimeremoved already set, and with
                    ' shooter and defender still holding this shot's names.
                    checkrebound()
                    ' shotresult is set after checkrebound returns, so any value that call leaves
                    ' in it is overwritten with True.
                    shotresult = True
                End If

            ' SG jumper: 7-9 is guarded by the SG and 10-12 by the PG.
            Case 7 To 12
                ' This band has the same flow as the PG jumper, with SG in place of PG: shooter
                ' search, defender search, text, 4 seconds, minutes, clockadjust and the make
                ' test.
                If vballboard.Visible = True Then
                    c = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, c).Value = "SG" Then
                            shooter = Visitorteam(1, c).Value
                            twopercentage = CInt(vhistory(0, c).Value)
                            ' In the SG slot only a 'C' in column 0 drops to 20; an 'F' keeps its
                            ' own figure, unlike in the PG slot.
                            If Visitorteam(0, c).Value = "C" Then
                                twopercentage = 20
                            End If
                            ' The penalties stack with the override. A C in the SG slot whose
                            ' points are over column 2 but not aqua gets 20, then loses 10,
                            ' leaving 10.
                            If Visitorstats(0, c).Style.ForeColor = Color.Red Or Visitorstats(10, c).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, c).Value) > CInt(Visitorteam(2, c).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0
                    defender = ""
                    While defender = ""
                        ' Rolls 7 to 9 meet the opposing SG and 10 to 12 the opposing PG, the
                        ' reverse of the pairing in the PG band.
                        If Hometeam(3, c).Value = "SG" And Diceroll <= 9 Or Hometeam(3, c).Value = "PG" And Diceroll >= 10 Then
                            defender = Hometeam(1, c).Value
                            ' This column-6 value is later subtracted in full from the SG's shot
                            ' chance.
                            Dpercentage = hhistory(6, c).Value
                        Else
                            c = c + 1
                        End If
                    End While
                Else
                    c = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, c).Value = "SG" Then
                            shooter = Hometeam(1, c).Value
                            twopercentage = CInt(hhistory(0, c).Value)
                            ' The home SG slot uses the same C-only override as the visitor SG.
                            If Hometeam(0, c).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, c).Style.ForeColor = Color.Red Or Homestats(10, c).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, c).Value) > CInt(Hometeam(2, c).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0
                    defender = ""
                    While defender = ""
                        ' Home SG jumpers on 7 to 9 meet the visitor SG, and on 10 to 12 the
                        ' visitor PG.
                        If Visitorteam(3, c).Value = "SG" And Diceroll <= 9 Or Visitorteam(3, c).Value = "PG" And Diceroll >= 10 Then
                            defender = Visitorteam(1, c).Value
                            Dpercentage = vhistory(6, c).Value
                        Else
                            c = c + 1
                        End If
                    End While
                End If
                ' The SG lines differ from the PG ones only in wording. The same
                ' handler-equals-shooter test decides which set is used.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " quickly dribbles and shoots over " + defender + "..."
                        Case 2
                            pxp.Text = shooter + " races in on " + defender + " and fires a shot..."
                        Case 3
                            pxp.Text = shooter + " flies in and shoots against " + defender + "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " kicks it out to " + shooter + " for a quick shot over " + defender + "..."
                        Case 2
                            pxp.Text = ballhandler + " quickly passes over to " + shooter + ", who fires an off-balance jumper against " + defender + "..."
                        Case 3
                            pxp.Text = ballhandler + " quickly sends the ball to " + shooter + ", who drives and shoots on " + defender + "..."
                    End Select

                End If
                ' This is the same 4-second charge as the other jumpers, taken before minutes and
                ' clockadjust.
                time = time - 4
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 4
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 4
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While


                clockadjust()
                ' For example, a base of 38 at level -1 against a defence of 6 gives 38 - 10 - 6,
                ' which is 22, so a Diceroll2 of 22 or less scores.
                If Diceroll2 <= (twopercentage + levelshotmodifier) - Dpercentage Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A nice shot from " + shooter + "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! Well done by " + shooter + "..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " + shooter + " hits the shot..."
                    End Select
                    ' The result flags match the PG make: 2 points, 2 extra seconds, and
                    ' possessionflip, shotresult and clearballhandler raised.
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    ' A miss sets the attempt and the 2 extra seconds, and then checkrebound takes
                    ' over.
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If

            ' SF jumper: 13-15 against the SF, 16-18 against the PF. There is no column-0 check,
            ' so anyone in the SF slot shoots his own figure.
            Case 13 To 18
                ' The SF band follows the PG and SG bands, but column 0 is never read for the
                ' shooter.
                If vballboard.Visible = True Then
                    c = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, c).Value = "SF" Then
                            shooter = Visitorteam(1, c).Value
                            twopercentage = CInt(vhistory(0, c).Value)
                            ' Only the red-or-aqua halving and the over-column-2 cut can change
                            ' the SF's figure.
                            If Visitorstats(0, c).Style.ForeColor = Color.Red Or Visitorstats(10, c).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, c).Value) > CInt(Visitorteam(2, c).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0
                    defender = ""
                    While defender = ""
                        ' Rolls 13 to 15 meet the opposing SF, and 16 to 18 the opposing PF.
                        If Hometeam(3, c).Value = "SF" And Diceroll <= 15 Or Hometeam(3, c).Value = "PF" And Diceroll >= 16 Then
                            defender = Hometeam(1, c).Value
                            Dpercentage = hhistory(6, c).Value
                        Else
                            c = c + 1
                        End If
                    End While
                Else
                    c = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, c).Value = "SF" Then
                            shooter = Hometeam(1, c).Value
                            ' The home SF also keeps his own hhistory figure whatever column 0
                            ' holds.
                            twopercentage = CInt(hhistory(0, c).Value)
                            If Homestats(0, c).Style.ForeColor = Color.Red Or Homestats(10, c).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, c).Value) > CInt(Hometeam(2, c).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0
                    defender = ""
                    While defender = ""
                        ' Home SF jumpers meet the visitor SF on 13 to 15 and the visitor PF on 16
                        ' to 18.
                        If Visitorteam(3, c).Value = "SF" And Diceroll <= 15 Or Visitorteam(3, c).Value = "PF" And Diceroll >= 16 Then
                            defender = Visitorteam(1, c).Value
                            Dpercentage = vhistory(6, c).Value
                        Else
                            c = c + 1
                        End If
                    End While
                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " quickly takes it in and shoots on " + defender + "..."
                        Case 2
                            pxp.Text = shooter + " quickly goes inside against " + defender + " and puts up a shot..."
                        Case 3
                            pxp.Text = shooter + " drives and shoots over " + defender + "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " zips it to " + shooter + ", who quickly fires over " + defender + "..."
                        Case 2
                            pxp.Text = ballhandler + " passes to " + shooter + ", who puts up a quick shot against " + defender + "..."
                        Case 3
                            pxp.Text = ballhandler + " sends the ball to " + shooter + ", who quickly turns and shoots against " + defender + "..."
                    End Select
                End If

                ' The SF jumper takes the same 4 seconds as the other jumpers.
                time = time - 4
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 4
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 4
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While
                clockadjust()
                ' For example, a base of 40 at level 3 or above against a defence of 5 gives 40 +
                ' 20 - 5, which is 55.
                If Diceroll2 <= (twopercentage + levelshotmodifier) - Dpercentage Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A nice move by " + shooter + "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " + shooter + " makes the shot..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " + shooter + " with the bucket..."
                    End Select
                    ' A made SF jumper sets the same flags as the other jumpers. Only the wording
                    ' of the make line differs.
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
                    ' On a miss, checkrebound runs with the SF's name still in shooter.
                    checkrebound()
                    shotresult = True
                End If

            ' PF jumper: 19-21 against the PF, 22-24 against the C. A 'G' in column 0 drops to 20.
            Case 19 To 24
                If vballboard.Visible = True Then
                    c = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, c).Value = "PF" Then
                            shooter = Visitorteam(1, c).Value
                            twopercentage = CInt(vhistory(0, c).Value)
                            ' In the PF slot only a 'G' drops to 20. An 'F' or a 'C' keeps his own
                            ' figure.
                            If Visitorteam(0, c).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, c).Style.ForeColor = Color.Red Or Visitorstats(10, c).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, c).Value) > CInt(Visitorteam(2, c).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0
                    defender = ""
                    While defender = ""
                        ' Rolls 19 to 21 meet the opposing PF, and 22 to 24 the opposing C.
                        If Hometeam(3, c).Value = "PF" And Diceroll <= 21 Or Hometeam(3, c).Value = "C" And Diceroll >= 22 Then
                            defender = Hometeam(1, c).Value
                            Dpercentage = hhistory(6, c).Value
                        Else
                            c = c + 1
                        End If
                    End While
                Else
                    c = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, c).Value = "PF" Then
                            shooter = Hometeam(1, c).Value
                            twopercentage = CInt(hhistory(0, c).Value)
                            ' The home PF gets the same G-only override as the visitor PF.
                            If Hometeam(0, c).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, c).Style.ForeColor = Color.Red Or Homestats(10, c).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, c).Value) > CInt(Hometeam(2, c).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0
                    defender = ""
                    While defender = ""
                        ' Home PF jumpers meet the visitor PF on 19 to 21 and the visitor C on 22
                        ' to 24.
                        If Visitorteam(3, c).Value = "PF" And Diceroll <= 21 Or Visitorteam(3, c).Value = "C" And Diceroll >= 22 Then
                            defender = Visitorteam(1, c).Value
                            Dpercentage = vhistory(6, c).Value
                        Else
                            c = c + 1
                        End If
                    End While
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " quickly drives in and fires a shot against " + defender + "..."
                        Case 2
                            pxp.Text = shooter + " wastes no time, quickly going inside hard and shooting on " + defender + "..."
                        Case 3
                            pxp.Text = shooter + " drives in, quickly pulls up, and shoots over " + defender + "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " quickly throws it in to " + shooter + ", who fires a jumper over " + defender + "..."
                        Case 2
                            pxp.Text = ballhandler + " quickly dishes inside to " + shooter + ", who puts up a tough shot against " + defender + "..."
                        Case 3
                            pxp.Text = ballhandler + " sends the ball inside to " + shooter + ", who quickly drives and shoots against " + defender + "..."
                    End Select
                End If

                ' The PF jumper takes 4 seconds, like the rest of the jumpers.
                time = time - 4
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 4
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 4
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While


                clockadjust()
                ' For example, a G in the PF slot is set to 20 and then halved to 10 by a red
                ' minutes cell. At level 0 against a defence of 4, that gives 10 + 0 - 4, which is
                ' 6.
                If Diceroll2 <= (twopercentage + levelshotmodifier) - Dpercentage Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A great effort from " + shooter + "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " + shooter + " with the tough basket..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " + shooter + " hits the nice shot..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    ' A missed PF jumper sets the attempt and the 2 extra seconds, then calls
                    ' checkrebound.
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If

            ' C jumper: 25-27 against the C, 28-30 against the SF. A 'G' in column 0 drops to 20.
            Case 25 To 30
                ' The C band closes the jumper rolls and pairs the C with the opposing C or SF.
                If vballboard.Visible = True Then
                    c = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, c).Value = "C" Then
                            shooter = Visitorteam(1, c).Value
                            twopercentage = CInt(vhistory(0, c).Value)
                            ' A 'G' in the C slot drops to 20, as in the PF slot.
                            If Visitorteam(0, c).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, c).Style.ForeColor = Color.Red Or Visitorstats(10, c).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, c).Value) > CInt(Visitorteam(2, c).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0
                    defender = ""
                    While defender = ""
                        ' Rolls 25 to 27 meet the opposing C, and 28 to 30 the opposing SF. Across
                        ' the five bands each defending slot appears exactly twice; the SF, for
                        ' example, guards both the SF and the C.
                        If Hometeam(3, c).Value = "C" And Diceroll <= 27 Or Hometeam(3, c).Value = "SF" And Diceroll >= 28 Then
                            defender = Hometeam(1, c).Value
                            Dpercentage = hhistory(6, c).Value
                        Else
                            c = c + 1
                        End If
                    End While
                Else
                    c = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, c).Value = "C" Then
                            shooter = Hometeam(1, c).Value
                            twopercentage = CInt(hhistory(0, c).Value)
                            If Hometeam(0, c).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, c).Style.ForeColor = Color.Red Or Homestats(10, c).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, c).Value) > CInt(Hometeam(2, c).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0
                    defender = ""
                    While defender = ""
                        ' Home C jumpers meet the visitor C on 25 to 27 and the visitor SF on 28
                        ' to 30.
                        If Visitorteam(3, c).Value = "C" And Diceroll <= 27 Or Visitorteam(3, c).Value = "SF" And Diceroll >= 28 Then
                            defender = Visitorteam(1, c).Value
                            Dpercentage = vhistory(6, c).Value
                        Else
                            c = c + 1
                        End If
                    End While
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " rumbles in and fires a quick jumper over " + defender + "..."
                        Case 2
                            pxp.Text = shooter + " quickly forces the ball in against " + defender + " and puts up a shot..."
                        Case 3
                            pxp.Text = shooter + " drives hard and shoots off-balance over " + defender + "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " fires a pass to " + shooter + ", who puts up a quick shot over " + defender + "..."
                        Case 2
                            pxp.Text = ballhandler + " passes down inside to " + shooter + ", who quickly drives against " + defender + " and shoots..."
                        Case 3
                            pxp.Text = ballhandler + " quickly sends the ball deep to " + shooter + ", who drives on " + defender + " and puts up a shot..."
                    End Select
                End If
                ' The C jumper takes 4 seconds like the other jumpers.
                time = time - 4
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 4
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 4
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While
                clockadjust()
                ' For example, a base of 42 with a points cut of 10 leaves 32. At level 2 against
                ' a defence of 7, that gives 32 + 10 - 7, which is 35.
                If Diceroll2 <= (twopercentage + levelshotmodifier) - Dpercentage Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! " + shooter + " worked hard on that one..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " + shooter + " with the nice strong shot..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " + shooter + " hits the tough shot..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    ' A missed C jumper counts one attempt and calls checkrebound.
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If

            ' Open three. No defender is picked and none appears in the text.
            Case 31 To 34
                Dim tppershot As Decimal = 0
                ' highestthreep holds the current leader's adjusted figure. It starts at 0 on each
                ' possession.
                Dim highestthreep As Decimal = 0
                ' Unlike the jumpers, the three-point shooter is chosen by rating across the whole
                ' lineup, not by slot.
                If vballboard.Visible = True Then
                    c = 0
                    ' The scan starts with shooter blanked and c at 0, so every occupied row gets
                    ' a chance to lead.
                    shooter = ""
                    ' All 12 rows are scanned and the occupied row with the best three figure is
                    ' kept, after its penalties. Each raw column-1 value is compared with the
                    ' leader's adjusted figure, not its raw one. A leader with 40 who is halved to
                    ' 20 can therefore be overtaken by a later row with a raw 25. Ties keep the
                    ' earlier row because the test is strictly greater.
                    While c <> 12
                        ' If no occupied row has a column-1 value above 0, shooter stays empty and
                        ' threepercentge keeps whatever it held before.
                        If Visitorteam(3, c).Value <> "" And CDec(vhistory(1, c).Value) > highestthreep Then
                            shooter = Visitorteam(1, c).Value
                            ' threepercentge takes CInt of the raw value, while the test used
                            ' CDec. A raw 30.4 therefore wins the comparison as 30.4 but is stored
                            ' as 30.
                            threepercentge = CInt(vhistory(1, c).Value)
                            ' A slot mismatch drops the chance to a flat 20: 'F' in column 0 at
                            ' PG, 'C' at PG or SG, or 'G' at PF or C.
                            If (Visitorteam(0, c).Value = "F" And Visitorteam(3, c).Value = "PG") Or (Visitorteam(0, c).Value = "C" And (Visitorteam(3, c).Value = "PG" Or Visitorteam(3, c).Value = "SG")) Or (Visitorteam(0, c).Value = "G" And (Visitorteam(3, c).Value = "PF" Or Visitorteam(3, c).Value = "C")) Then
                                ' The override depends on both column 0 and the slot in column 3.
                                ' The same player can shoot at his own figure in one slot and at
                                ' 20 in another.
                                threepercentge = 20
                            End If
                            If Visitorstats(0, c).Style.ForeColor = Color.Red Or Visitorstats(10, c).Style.ForeColor = Color.Aqua Then
                                ' The halving and the cut apply after the override. A G in the C
                                ' slot with aqua points therefore shoots at 10.
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, c).Value) > CInt(Visitorteam(2, c).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            highestthreep = threepercentge

                        End If
                        ' c advances on every row, so unlike the slot searches this loop always
                        ' ends after 12 rows.
                        c = c + 1
                    End While
                    c = 0
                    ' highestthreep is zeroed after the scan. The winner's figure survives only in
                    ' threepercentge.
                    highestthreep = 0
                Else
                    c = 0
                    shooter = ""
                    While c <> 12
                        ' The home scan uses hhistory column 1 and the Homestats colours in the
                        ' same way as the visitor scan.
                        If Hometeam(3, c).Value <> "" And CDec(hhistory(1, c).Value) > highestthreep Then
                            shooter = Hometeam(1, c).Value
                            threepercentge = CInt(hhistory(1, c).Value)
                            If (Hometeam(0, c).Value = "F" And Hometeam(3, c).Value = "PG") Or (Hometeam(0, c).Value = "C" And (Hometeam(3, c).Value = "PG" Or Hometeam(3, c).Value = "SG")) Or (Hometeam(0, c).Value = "G" And (Hometeam(3, c).Value = "PF" Or Hometeam(3, c).Value = "C")) Then
                                threepercentge = 20
                            End If
                            If Homestats(0, c).Style.ForeColor = Color.Red Or Homestats(10, c).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, c).Value) > CInt(Hometeam(2, c).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            highestthreep = threepercentge
                        End If
                        c = c + 1
                    End While
                    c = 0
                    highestthreep = 0
                End If

                ' The dribble lines are used only when the handler is also the top three-point
                ' shooter.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " quickly dribbles, then fires a wide-open three-pointer..."
                        Case 2
                            pxp.Text = shooter + " races the ball into space and jacks up an open three..."
                        Case 3
                            pxp.Text = shooter + " quickly finds space and puts up a three ball..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " quickly dishes out to " + shooter + ", who shoots an open three..."
                        Case 2
                            pxp.Text = ballhandler + " quickly passes to " + shooter + ", who's wide open for three..."
                        Case 3
                            pxp.Text = ballhandler + " moves the ball quickly to " + shooter + ", who forces up an uncontested three..."
                    End Select
                End If
                ' The three takes the same 4 seconds as a jumper.
                time = time - 4
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 4
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 4
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                ' Open threes get a flat +10 plus press3modifer on top of the level, and
                ' Dpercentage is not used. For example, 35 + 10 + 0 + 10 scores on a Diceroll2 of
                ' 55 or below. threepercentge is the chosen shooter's value because it was last
                ' written for the row that became leader.
                If Diceroll2 <= (threepercentge + levelshotmodifier + press3modifer + 10) Then
                    ' Like the jumpers, a made three only stores the sound name.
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
                    ' Both the field-goal and three-point flags are set, and shotpointresults
                    ' carries the 3 points.
                    FGmade = 1
                    FGAresult = 1
                    ' THREEPA and THREEPM are set along with the field-goal flags, so a made three
                    ' counts as both an attempt and a make in each pair.
                    THREEPA = 1
                    THREEPM = 1
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    ' A missed three still counts as a three-point attempt.
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    ' checkrebound runs with THREEPA set as well as FGAresult.
                    checkrebound()
                    shotresult = True
                End If

            ' Automatic C dunk with no make test. The score, box score, assist and possession
            ' change are all applied here rather than through the result flags.
            Case 35
                SoundIs = "dunk"
                ' The sound plays before the shooter is even looked up. The jumper makes only
                ' store the sound name.
                play_sound()

                If vballboard.Visible = True Then
                    c = 0
                    shooter = ""

                    While shooter = ""
                        If Visitorteam(3, c).Value = "C" Then
                            shooter = Visitorteam(1, c).Value
                            ' twopercentage is worked out with the usual penalties even though the
                            ' basket has no make test. It is zeroed again before the case ends.
                            twopercentage = CInt(vhistory(0, c).Value)
                            ' Same slot rule as the C jumper: a 'G' in column 0 drops to 20.
                            If Visitorteam(0, c).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, c).Style.ForeColor = Color.Red Or Visitorstats(10, c).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, c).Value) > CInt(Visitorteam(2, c).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0
                Else
                    c = 0
                    shooter = ""

                    While shooter = ""
                        If Hometeam(3, c).Value = "C" Then
                            shooter = Hometeam(1, c).Value
                            twopercentage = CInt(hhistory(0, c).Value)
                            If Hometeam(0, c).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, c).Style.ForeColor = Color.Red Or Homestats(10, c).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, c).Value) > CInt(Hometeam(2, c).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0
                End If

                ' The dunk lines use the same handler-equals-shooter choice as the jumpers.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " goes up and JAMS it home!"
                        Case 2
                            pxp.Text = shooter + " elevates and SLAMS home the finish!"
                        Case 3
                            pxp.Text = shooter + " quickly turns and powers home the SLAM dunk!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " quickly dishes inside to " + shooter + ", who SLAMS it home!"
                        Case 2
                            pxp.Text = ballhandler + " quickly passes inside to " + shooter + ", who DUNKS it home!"
                        Case 3
                            pxp.Text = ballhandler + " quickly moves the ball inside to " + shooter + ", who HAMMERS home the dunk!"
                    End Select
                End If
                ' The basket never used Diceroll2, and it leaves here as 0.
                Diceroll2 = 0
                ' Baskets use 6 seconds, two more than a jumper.
                time = time - 6
                ' Six seconds go to every row with a slot on both teams.
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 6
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 6
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                ' clockadjust runs after the 6 seconds are charged and before the score and box
                ' score are raised.
                clockadjust()
                ' sider is only a loop flag. Q2 ends up as the row that is credited.
                Dim sider As String = ""
                Dim Q2 As Integer = 0
                If vballboard.Visible = True Then
                    sider = ""
                    Q2 = 0

                    ' Finds the shooter's row to credit. The only exit is a match, so shooter must
                    ' be a name in this team's column 1.
                    While sider = ""
                        If Visitorteam(1, Q2).Value = shooter Then
                            sider = "good"
                            ' Exit While leaves with Q2 on the shooter's row. Setting sider alone
                            ' would also end the loop at the next test.
                            Exit While
                        Else
                            Q2 = Q2 + 1
                        End If
                    End While
                    ' sider is cleared at once, and nothing below reads it.
                    sider = ""

                    ' The team score and the shooter's points, attempts and makes are all raised
                    ' here.
                    vscore = vscore + 2
                    ' vscore is assigned to Text directly, which relies on VB's implicit
                    ' conversion to a string.
                    vscoreboard.Text = vscore
                    ' Refresh repaints the scoreboard at once instead of waiting for the next
                    ' paint.
                    vscoreboard.Refresh()
                    ' vpoints, vFGA and vFGM are indexed by the same row as the grids, so Q2 ties
                    ' the counters to the shooter's grid row.
                    vpoints(Q2) = vpoints(Q2) + 2
                    vFGA(Q2) = vFGA(Q2) + 1
                    vFGM(Q2) = vFGM(Q2) + 1
                    ' Column 10 shows the points. It is the same cell the shot penalties read for
                    ' the over-column-2 cut and the aqua colour.
                    Visitorstats(10, Q2).Value = vpoints(Q2)

                    ' Points turn gold once they pass the column-2 value and aqua at twice it.
                    ' Aqua is checked second, so it overrides gold: with column 2 at 8, 9 points
                    ' is gold and 16 is aqua. An aqua points cell also halves this player's later
                    ' shot chances.
                    If Visitorstats(10, Q2).Value > Visitorteam(2, Q2).Value Then
                        Visitorstats(10, Q2).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, Q2).Value >= Visitorteam(2, Q2).Value * 2 Then
                        Visitorstats(10, Q2).Style.ForeColor = Color.Aqua
                    End If


                    ' Shown as made-attempted, for example 3-5.
                    Visitorstats(1, Q2).Value = vFGM(Q2) & "-" & vFGA(Q2)



                    ' The handler gets an assist only when someone else scored. The search needs
                    ' his name in this team's column 1.
                    If ballhandler <> shooter Then
                        ' cvh and sid do the same jobs for the handler that Q2 and sider did for
                        ' the shooter.
                        Dim cvh As Integer = 0
                        Dim sid As String = ""
                        cvh = 0
                        sid = ""
                        While sid = ""
                            If Visitorteam(1, cvh).Value = ballhandler Then
                                sid = "good"
                                Exit While
                            Else
                                cvh = cvh + 1
                            End If
                        End While
                        sid = ""
                        ' The assist is counted on the handler's row and shown in column 5.
                        vAST(cvh) = vAST(cvh) + 1
                        Visitorstats(5, cvh).Value = vAST(cvh)
                    End If
                    ' Visitorstats is repainted inside the branch and again after it.
                    Visitorstats.Refresh()
                Else

                    sider = ""
                    Q2 = 0

                    While sider = ""
                        If Hometeam(1, Q2).Value = shooter Then
                            sider = "good"
                            Exit While
                        Else
                            Q2 = Q2 + 1
                        End If
                    End While

                    sider = ""

                    ' The home score goes up by 2 and is shown on hscoreboard.
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(Q2) = hpoints(Q2) + 2
                    hFGA(Q2) = hFGA(Q2) + 1
                    hFGM(Q2) = hFGM(Q2) + 1
                    Homestats(10, Q2).Value = hpoints(Q2)

                    ' Home points use the same gold and aqua thresholds, measured against Hometeam
                    ' column 2.
                    If Homestats(10, Q2).Value > Hometeam(2, Q2).Value Then
                        Homestats(10, Q2).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, Q2).Value >= Hometeam(2, Q2).Value * 2 Then
                        Homestats(10, Q2).Style.ForeColor = Color.Aqua
                    End If


                    Homestats(1, Q2).Value = hFGM(Q2) & "-" & hFGA(Q2)


                    If ballhandler <> shooter Then
                        Dim cvh As Integer = 0
                        Dim sid As String = ""
                        cvh = 0
                        sid = ""
                        While sid = ""
                            If Hometeam(1, cvh).Value = ballhandler Then
                                sid = "good"
                                Exit While
                            Else
                                cvh = cvh + 1
                            End If
                        End While
                        sid = ""
                        ' The home assist is counted in hAST and shown in Homestats column 5.
                        hAST(cvh) = hAST(cvh) + 1
                        Homestats(5, cvh).Value = hAST(cvh)
                    End If
                    Homestats.Refresh()
                End If

                ' Both grids are repainted after the branch, so the grid the branch did not touch
                ' is repainted too.
                Visitorstats.Refresh()
                Homestats.Refresh()
                ' Clearing the handler and swapping boards is what hands possession over. The swap
                ' must come after every vballboard.Visible test above, because those tests decide
                ' which team is credited.
                ballhandler = ""
                ' The swap reads vballboard.Visible one last time. Each branch sets both boards
                ' explicitly, so after it exactly one board is visible.
                If vballboard.Visible = True Then
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If

                ' Clears every per-shot field so nothing from this basket carries into the next
                ' possession.
                shotresult = False
                ' allowsubs is cleared along with the shot fields.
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
                ' The Board fields, addtofouls and Fouler are cleared as well, although this case
                ' never sets them.
                Boardresultforballhandler = 0
                Boardballhandlerbucket = False
                thereisaDfoul = False
                clearballhandler = False
                BoardFGAresult = 0
                BoardFGmade = 0
                Boardshotpointresults = 0
                addtofouls = 0
                Fouler = ""

                ' shooter and defender are blanked last, because the credit and assist searches
                ' needed shooter until this point.
                shooter = ""
                defender = ""

            ' A block roll only uses 4 seconds and hands off to FCSB with 'blocki'. No
            ' play-by-play is written here.
            Case 36 To 37
                ' No shooter or defender is picked before this hand-off, so both names are still
                ' empty when FCSB runs.
                time = time - 4
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 4
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 4
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                ' FCSBid is written just before FCSB is called, so the call sees this roll's id.
                FCSBid = "blocki"
                FCSB()

            ' Automatic SF dunk. The SF slot has no column-0 check.
            Case 38 To 39
                ' This case has the same flow as the C dunk, here for the SF slot: sound, shooter
                ' search, text, 6 seconds, credit, assist, board swap and reset.
                SoundIs = "dunk"
                play_sound()

                If vballboard.Visible = True Then
                    c = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, c).Value = "SF" Then
                            shooter = Visitorteam(1, c).Value
                            twopercentage = CInt(vhistory(0, c).Value)
                            ' The SF has no column-0 override, so only the halving and the cut
                            ' change the figure.
                            If Visitorstats(0, c).Style.ForeColor = Color.Red Or Visitorstats(10, c).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, c).Value) > CInt(Visitorteam(2, c).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0

                Else
                    c = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, c).Value = "SF" Then
                            shooter = Hometeam(1, c).Value
                            twopercentage = CInt(hhistory(0, c).Value)
                            If Homestats(0, c).Style.ForeColor = Color.Red Or Homestats(10, c).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, c).Value) > CInt(Hometeam(2, c).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0
                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " quickly goes up and JAMS it home!"
                        Case 2
                            pxp.Text = shooter + " swiftly elevates and SLAMS home the finish!"
                        Case 3
                            pxp.Text = shooter + " turns and powers home the SLAM dunk!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " quickly dishes inside to " + shooter + ", who SLAMS it home!"
                        Case 2
                            pxp.Text = ballhandler + " passes inside to " + shooter + ", who wastes no time and DUNKS!"
                        Case 3
                            pxp.Text = ballhandler + " moves the ball quickly inside to " + shooter + ", who HAMMERS home the dunk!"
                    End Select
                End If
                ' Diceroll2 leaves this case as 0 too.
                Diceroll2 = 0
                time = time - 6
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 6
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 6
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                Dim sider As String = ""
                Dim Q2 As Integer = 0

                If vballboard.Visible = True Then
                    sider = ""
                    Q2 = 0

                    While sider = ""
                        If Visitorteam(1, Q2).Value = shooter Then
                            sider = "good"
                            Exit While
                        Else
                            Q2 = Q2 + 1
                        End If
                    End While

                    sider = ""

                    ' The SF dunk adds 2 to the visitor score and to the shooter's points. It also
                    ' adds one attempt and one make.
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(Q2) = vpoints(Q2) + 2
                    vFGA(Q2) = vFGA(Q2) + 1
                    vFGM(Q2) = vFGM(Q2) + 1
                    Visitorstats(10, Q2).Value = vpoints(Q2)
                    If Visitorstats(10, Q2).Value > Visitorteam(2, Q2).Value Then
                        Visitorstats(10, Q2).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, Q2).Value >= Visitorteam(2, Q2).Value * 2 Then
                        Visitorstats(10, Q2).Style.ForeColor = Color.Aqua
                    End If

                    Visitorstats(1, Q2).Value = vFGM(Q2) & "-" & vFGA(Q2)


                    ' An assist is credited only when the handler is someone other than the SF.
                    If ballhandler <> shooter Then
                        Dim cvh As Integer = 0
                        Dim sid As String = ""
                        cvh = 0
                        sid = ""
                        While sid = ""
                            If Visitorteam(1, cvh).Value = ballhandler Then
                                sid = "good"
                                Exit While
                            Else
                                cvh = cvh + 1
                            End If
                        End While
                        sid = ""
                        vAST(cvh) = vAST(cvh) + 1
                        Visitorstats(5, cvh).Value = vAST(cvh)
                    End If
                    Visitorstats.Refresh()
                Else

                    sider = ""
                    Q2 = 0

                    While sider = ""
                        If Hometeam(1, Q2).Value = shooter Then
                            sider = "good"
                            Exit While
                        Else
                            Q2 = Q2 + 1
                        End If
                    End While
                    sider = ""

                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(Q2) = hpoints(Q2) + 2
                    hFGA(Q2) = hFGA(Q2) + 1
                    hFGM(Q2) = hFGM(Q2) + 1
                    Homestats(10, Q2).Value = hpoints(Q2)
                    If Homestats(10, Q2).Value > Hometeam(2, Q2).Value Then
                        Homestats(10, Q2).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, Q2).Value >= Hometeam(2, Q2).Value * 2 Then
                        Homestats(10, Q2).Style.ForeColor = Color.Aqua
                    End If

                    Homestats(1, Q2).Value = hFGM(Q2) & "-" & hFGA(Q2)

                    If ballhandler <> shooter Then
                        Dim cvh As Integer = 0
                        Dim sid As String = ""
                        cvh = 0
                        sid = ""
                        While sid = ""
                            If Hometeam(1, cvh).Value = ballhandler Then
                                sid = "good"
                                Exit While
                            Else
                                cvh = cvh + 1
                            End If
                        End While
                        sid = ""
                        hAST(cvh) = hAST(cvh) + 1
                        Homestats(5, cvh).Value = hAST(cvh)
                    End If
                    Homestats.Refresh()
                End If

                Visitorstats.Refresh()
                Homestats.Refresh()
                ' ballhandler is cleared before the boards are swapped.
                ballhandler = ""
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

            Case 40 To 41
                ' The second pair of block rolls takes the same 4 seconds as 36 to 37.
                time = time - 4
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 4
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 4
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                ' This uses the same 'blocki' id as 36 to 37.
                FCSBid = "blocki"
                FCSB()

            ' Automatic PF dunk. A 'G' in column 0 drops the unused chance to 20, as in the PF
            ' jumper.
            Case 42
                ' The PF dunk follows the C dunk's flow for the PF slot.
                SoundIs = "dunk"
                play_sound()

                If vballboard.Visible = True Then
                    c = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, c).Value = "PF" Then
                            shooter = Visitorteam(1, c).Value
                            twopercentage = CInt(vhistory(0, c).Value)
                            ' A 'G' in the PF slot drops the computed figure to 20, although the
                            ' dunk does not test it.
                            If Visitorteam(0, c).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, c).Style.ForeColor = Color.Red Or Visitorstats(10, c).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, c).Value) > CInt(Visitorteam(2, c).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0

                Else
                    c = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, c).Value = "PF" Then
                            shooter = Hometeam(1, c).Value
                            twopercentage = CInt(hhistory(0, c).Value)
                            If Hometeam(0, c).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, c).Style.ForeColor = Color.Red Or Homestats(10, c).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, c).Value) > CInt(Hometeam(2, c).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0
                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " quickly goes up and JAMS it home!"
                        Case 2
                            pxp.Text = shooter + " elevates and SLAMS home the finish!"
                        Case 3
                            pxp.Text = shooter + " turns and powers home the SLAM dunk!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " quickly dishes inside to " + shooter + ", who SLAMS it home!"
                        Case 2
                            pxp.Text = ballhandler + " quickly passes inside to " + shooter + ", who DUNKS it!"
                        Case 3
                            pxp.Text = ballhandler + " fires the ball inside to " + shooter + ", who HAMMERS home the dunk!"
                    End Select
                End If
                Diceroll2 = 0
                time = time - 6
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 6
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 6
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While
                clockadjust()
                Dim sider As String = ""
                Dim Q2 As Integer = 0

                If vballboard.Visible = True Then
                    sider = ""
                    Q2 = 0

                    While sider = ""
                        If Visitorteam(1, Q2).Value = shooter Then
                            sider = "good"
                            Exit While
                        Else
                            Q2 = Q2 + 1
                        End If
                    End While

                    sider = ""

                    ' 2 points go to the visitor score and to the PF's row.
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(Q2) = vpoints(Q2) + 2
                    vFGA(Q2) = vFGA(Q2) + 1
                    vFGM(Q2) = vFGM(Q2) + 1
                    Visitorstats(10, Q2).Value = vpoints(Q2)
                    If Visitorstats(10, Q2).Value > Visitorteam(2, Q2).Value Then
                        Visitorstats(10, Q2).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, Q2).Value >= Visitorteam(2, Q2).Value * 2 Then
                        Visitorstats(10, Q2).Style.ForeColor = Color.Aqua
                    End If

                    Visitorstats(1, Q2).Value = vFGM(Q2) & "-" & vFGA(Q2)


                    If ballhandler <> shooter Then
                        Dim cvh As Integer = 0
                        Dim sid As String = ""
                        cvh = 0
                        sid = ""
                        While sid = ""
                            If Visitorteam(1, cvh).Value = ballhandler Then
                                sid = "good"
                                Exit While
                            Else
                                cvh = cvh + 1
                            End If
                        End While
                        sid = ""
                        vAST(cvh) = vAST(cvh) + 1
                        Visitorstats(5, cvh).Value = vAST(cvh)
                    End If
                    Visitorstats.Refresh()
                Else

                    sider = ""
                    Q2 = 0

                    While sider = ""
                        If Hometeam(1, Q2).Value = shooter Then
                            sider = "good"
                            Exit While
                        Else
                            Q2 = Q2 + 1
                        End If
                    End While
                    sider = ""

                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(Q2) = hpoints(Q2) + 2
                    hFGA(Q2) = hFGA(Q2) + 1
                    hFGM(Q2) = hFGM(Q2) + 1
                    Homestats(10, Q2).Value = hpoints(Q2)
                    If Homestats(10, Q2).Value > Hometeam(2, Q2).Value Then
                        Homestats(10, Q2).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, Q2).Value >= Hometeam(2, Q2).Value * 2 Then
                        Homestats(10, Q2).Style.ForeColor = Color.Aqua
                    End If

                    Homestats(1, Q2).Value = hFGM(Q2) & "-" & hFGA(Q2)


                    If ballhandler <> shooter Then
                        Dim cvh As Integer = 0
                        Dim sid As String = ""
                        cvh = 0
                        sid = ""
                        While sid = ""
                            If Hometeam(1, cvh).Value = ballhandler Then
                                sid = "good"
                                Exit While
                            Else
                                cvh = cvh + 1
                            End If
                        End While
                        sid = ""
                        hAST(cvh) = hAST(cvh) + 1
                        Homestats(5, cvh).Value = hAST(cvh)
                    End If
                    Homestats.Refresh()
                End If

                Visitorstats.Refresh()
                Homestats.Refresh()
                ballhandler = ""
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

            Case 43 To 44
                ' These rolls take 4 seconds and then hand off with 'blocki', like the other gap
                ' rolls.
                time = time - 4
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 4
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 4
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                FCSBid = "blocki"
                FCSB()

            ' Automatic PG layup. It plays the 'make' sound rather than 'dunk'.
            Case 45
                SoundIs = "make"
                ' play_sound is called with 'make', the same name a made jumper stores.
                play_sound()

                If vballboard.Visible = True Then
                    c = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, c).Value = "PG" Then
                            shooter = Visitorteam(1, c).Value
                            twopercentage = CInt(vhistory(0, c).Value)
                            ' This is the same C-or-F override as the PG jumper, with the two
                            ' letters tested in the other order.
                            If Visitorteam(0, c).Value = "C" Or Visitorteam(0, c).Value = "F" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, c).Style.ForeColor = Color.Red Or Visitorstats(10, c).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, c).Value) > CInt(Visitorteam(2, c).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0
                Else
                    c = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, c).Value = "PG" Then
                            shooter = Hometeam(1, c).Value
                            twopercentage = CInt(hhistory(0, c).Value)
                            If Hometeam(0, c).Value = "C" Or Hometeam(0, c).Value = "F" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, c).Style.ForeColor = Color.Red Or Homestats(10, c).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, c).Value) > CInt(Hometeam(2, c).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0
                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " quickly goes up and lays it in!"
                        Case 2
                            pxp.Text = shooter + " quickly drives and lays it up and in!"
                        Case 3
                            pxp.Text = shooter + " quickly turns and finger rolls it up and in!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " quickly dishes inside to " + shooter + ", who hits the easy layup!"
                        Case 2
                            pxp.Text = ballhandler + " quickly passes inside to " + shooter + ", who lays it up and in!"
                        Case 3
                            pxp.Text = ballhandler + " zips the ball inside to " + shooter + ", who reverses and lays it in!"
                    End Select
                End If
                Diceroll2 = 0
                ' A layup takes the same 6 seconds as a dunk.
                time = time - 6
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 6
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 6
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While
                clockadjust()
                Dim sider As String = ""
                Dim Q2 As Integer = 0

                If vballboard.Visible = True Then
                    sider = ""
                    Q2 = 0

                    While sider = ""
                        If Visitorteam(1, Q2).Value = shooter Then
                            sider = "good"
                            Exit While
                        Else
                            Q2 = Q2 + 1
                        End If
                    End While
                    sider = ""

                    ' A layup scores 2 points like a dunk and updates the same counters.
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(Q2) = vpoints(Q2) + 2
                    vFGA(Q2) = vFGA(Q2) + 1
                    vFGM(Q2) = vFGM(Q2) + 1
                    Visitorstats(10, Q2).Value = vpoints(Q2)
                    If Visitorstats(10, Q2).Value > Visitorteam(2, Q2).Value Then
                        Visitorstats(10, Q2).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, Q2).Value >= Visitorteam(2, Q2).Value * 2 Then
                        Visitorstats(10, Q2).Style.ForeColor = Color.Aqua
                    End If


                    Visitorstats(1, Q2).Value = vFGM(Q2) & "-" & vFGA(Q2)


                    If ballhandler <> shooter Then
                        Dim cvh As Integer = 0
                        Dim sid As String = ""
                        cvh = 0
                        sid = ""
                        While sid = ""
                            If Visitorteam(1, cvh).Value = ballhandler Then
                                sid = "good"
                                Exit While
                            Else
                                cvh = cvh + 1
                            End If
                        End While
                        sid = ""
                        vAST(cvh) = vAST(cvh) + 1
                        Visitorstats(5, cvh).Value = vAST(cvh)
                    End If
                    Visitorstats.Refresh()
                Else

                    sider = ""
                    Q2 = 0

                    While sider = ""
                        If Hometeam(1, Q2).Value = shooter Then
                            sider = "good"
                            Exit While
                        Else
                            Q2 = Q2 + 1
                        End If
                    End While
                    sider = ""

                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(Q2) = hpoints(Q2) + 2
                    hFGA(Q2) = hFGA(Q2) + 1
                    hFGM(Q2) = hFGM(Q2) + 1
                    Homestats(10, Q2).Value = hpoints(Q2)
                    If Homestats(10, Q2).Value > Hometeam(2, Q2).Value Then
                        Homestats(10, Q2).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, Q2).Value >= Hometeam(2, Q2).Value * 2 Then
                        Homestats(10, Q2).Style.ForeColor = Color.Aqua
                    End If


                    Homestats(1, Q2).Value = hFGM(Q2) & "-" & hFGA(Q2)


                    If ballhandler <> shooter Then
                        Dim cvh As Integer = 0
                        Dim sid As String = ""
                        cvh = 0
                        sid = ""
                        While sid = ""
                            If Hometeam(1, cvh).Value = ballhandler Then
                                sid = "good"
                                Exit While
                            Else
                                cvh = cvh + 1
                            End If
                        End While
                        sid = ""
                        hAST(cvh) = hAST(cvh) + 1
                        Homestats(5, cvh).Value = hAST(cvh)
                    End If
                    Homestats.Refresh()
                End If

                Visitorstats.Refresh()
                Homestats.Refresh()
                ballhandler = ""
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

            Case 46 To 47
                ' This is the same 4-second 'blocki' hand-off as the other gap rolls.
                time = time - 4
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 4
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 4
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                FCSBid = "blocki"
                FCSB()

            ' Automatic SG dunk. Only a 'C' in column 0 drops to 20.
            Case 48
                ' The case plays 'dunk', and the shooter search goes by the SG slot.
                SoundIs = "dunk"
                play_sound()

                If vballboard.Visible = True Then
                    c = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, c).Value = "SG" Then
                            shooter = Visitorteam(1, c).Value
                            twopercentage = CInt(vhistory(0, c).Value)
                            ' Only a 'C' in the SG slot drops to 20, as in the SG jumper.
                            If Visitorteam(0, c).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, c).Style.ForeColor = Color.Red Or Visitorstats(10, c).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, c).Value) > CInt(Visitorteam(2, c).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0
                Else
                    c = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, c).Value = "SG" Then
                            shooter = Hometeam(1, c).Value
                            twopercentage = CInt(hhistory(0, c).Value)
                            If Hometeam(0, c).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, c).Style.ForeColor = Color.Red Or Homestats(10, c).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, c).Value) > CInt(Hometeam(2, c).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0
                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " quickly goes up and dunks it home!"
                        Case 2
                            pxp.Text = shooter + " quickly elevates and dunks home the finish!"
                        Case 3
                            pxp.Text = shooter + " quickly turns and dunks it home!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " quickly dishes inside to " + shooter + ", who hits the easy dunk!"
                        Case 2
                            pxp.Text = ballhandler + " quickly passes inside to " + shooter + ", who goes up and DUNKS!"
                        Case 3
                            pxp.Text = ballhandler + " zips the ball inside to " + shooter + ", who dunks it!"
                    End Select
                End If
                Diceroll2 = 0
                time = time - 6
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 6
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 6
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                Dim sider As String = ""
                Dim Q2 As Integer = 0

                If vballboard.Visible = True Then
                    sider = ""
                    Q2 = 0

                    While sider = ""
                        If Visitorteam(1, Q2).Value = shooter Then
                            sider = "good"
                            Exit While
                        Else
                            Q2 = Q2 + 1
                        End If
                    End While
                    sider = ""

                    ' 2 points go to the visitor score and to the SG's row.
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(Q2) = vpoints(Q2) + 2
                    vFGA(Q2) = vFGA(Q2) + 1
                    vFGM(Q2) = vFGM(Q2) + 1
                    Visitorstats(10, Q2).Value = vpoints(Q2)
                    If Visitorstats(10, Q2).Value > Visitorteam(2, Q2).Value Then
                        Visitorstats(10, Q2).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, Q2).Value >= Visitorteam(2, Q2).Value * 2 Then
                        Visitorstats(10, Q2).Style.ForeColor = Color.Aqua
                    End If


                    Visitorstats(1, Q2).Value = vFGM(Q2) & "-" & vFGA(Q2)

                    If ballhandler <> shooter Then
                        Dim cvh As Integer = 0
                        Dim sid As String = ""
                        cvh = 0
                        sid = ""
                        While sid = ""
                            If Visitorteam(1, cvh).Value = ballhandler Then
                                sid = "good"
                                Exit While
                            Else
                                cvh = cvh + 1
                            End If
                        End While
                        sid = ""
                        vAST(cvh) = vAST(cvh) + 1
                        Visitorstats(5, cvh).Value = vAST(cvh)
                    End If
                    Visitorstats.Refresh()
                Else

                    sider = ""
                    Q2 = 0

                    While sider = ""
                        If Hometeam(1, Q2).Value = shooter Then
                            sider = "good"
                            Exit While
                        Else
                            Q2 = Q2 + 1
                        End If
                    End While
                    sider = ""

                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(Q2) = hpoints(Q2) + 2
                    hFGA(Q2) = hFGA(Q2) + 1
                    hFGM(Q2) = hFGM(Q2) + 1
                    Homestats(10, Q2).Value = hpoints(Q2)
                    If Homestats(10, Q2).Value > Hometeam(2, Q2).Value Then
                        Homestats(10, Q2).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, Q2).Value >= Hometeam(2, Q2).Value * 2 Then
                        Homestats(10, Q2).Style.ForeColor = Color.Aqua
                    End If

                    Homestats(1, Q2).Value = hFGM(Q2) & "-" & hFGA(Q2)


                    If ballhandler <> shooter Then
                        Dim cvh As Integer = 0
                        Dim sid As String = ""
                        cvh = 0
                        sid = ""
                        While sid = ""
                            If Hometeam(1, cvh).Value = ballhandler Then
                                sid = "good"
                                Exit While
                            Else
                                cvh = cvh + 1
                            End If
                        End While
                        sid = ""
                        hAST(cvh) = hAST(cvh) + 1
                        Homestats(5, cvh).Value = hAST(cvh)
                    End If
                    Homestats.Refresh()
                End If

                Visitorstats.Refresh()
                Homestats.Refresh()
                ballhandler = ""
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

            Case 49 To 50
                ' This is the last pair of block rolls: 4 seconds, then 'blocki'.
                time = time - 4
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 4
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 4
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                FCSBid = "blocki"
                FCSB()

            ' Top-rated dunk, and the target of every rescue in the level tables. The shooter is
            ' the occupied row with the largest column-2 value.
            Case 51
                SoundIs = "dunk"
                play_sound()
                ' hitey tracks the largest column-2 value seen so far. It is a Decimal, so
                ' fractional column-2 values are compared as written.
                Dim hitey As Decimal = 0
                If vballboard.Visible = True Then
                    c = 0
                    shooter = ""
                    ' Like the three-point scan, this loop covers all 12 rows and does not stop
                    ' early.
                    While c <> 12
                        ' The test is strictly greater, so the first row wins a tie. Rows at 0 or
                        ' below never beat the starting 0, so if every occupied row is at 0 or
                        ' below, shooter stays empty.
                        If Visitorteam(3, c).Value <> "" And CDec(Visitorteam(2, c).Value) > hitey Then
                            shooter = Visitorteam(1, c).Value
                            ' hitey takes the raw cell, so the next row is compared with this
                            ' row's column-2 value itself.
                            hitey = Visitorteam(2, c).Value
                        End If
                        c = c + 1
                    End While
                    c = 0
                    ' hitey is zeroed after the scan.
                    hitey = 0
                Else
                    c = 0
                    shooter = ""
                    While c <> 12
                        If Hometeam(3, c).Value <> "" And CDec(Hometeam(2, c).Value) > hitey Then
                            shooter = Hometeam(1, c).Value
                            hitey = Hometeam(2, c).Value
                        End If
                        c = c + 1
                    End While
                    c = 0
                    hitey = 0
                End If

                ' The dribble lines are used only when the handler is the top-rated player
                ' himself.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " quickly dribbles in all the way and JAMS it home!"
                        Case 2
                            pxp.Text = shooter + " races the ball in and SLAMS home the finish!"
                        Case 3
                            pxp.Text = shooter + " quickly drives in all the way through for the SLAM!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " quickly dishes inside to " + shooter + ", who SLAMS it home!"
                        Case 2
                            pxp.Text = ballhandler + " zips a quick pass to " + shooter + ", who DUNKS it!"
                        Case 3
                            pxp.Text = ballhandler + " moves the ball quickly inside to " + shooter + ", who HAMMERS home the dunk!"
                    End Select
                End If
                Diceroll2 = 0
                time = time - 6
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 6
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 6
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                Dim sider As String = ""
                Dim Q2 As Integer = 0

                If vballboard.Visible = True Then
                    sider = ""
                    Q2 = 0

                    While sider = ""
                        If Visitorteam(1, Q2).Value = shooter Then
                            sider = "good"
                            Exit While
                        Else
                            Q2 = Q2 + 1
                        End If
                    End While

                    sider = ""

                    ' A rescued possession scores 2 points, the same as any other automatic
                    ' basket.
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(Q2) = vpoints(Q2) + 2
                    vFGA(Q2) = vFGA(Q2) + 1
                    vFGM(Q2) = vFGM(Q2) + 1
                    Visitorstats(10, Q2).Value = vpoints(Q2)

                    If Visitorstats(10, Q2).Value > Visitorteam(2, Q2).Value Then
                        Visitorstats(10, Q2).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, Q2).Value >= Visitorteam(2, Q2).Value * 2 Then
                        Visitorstats(10, Q2).Style.ForeColor = Color.Aqua
                    End If

                    Visitorstats(1, Q2).Value = vFGM(Q2) & "-" & vFGA(Q2)


                    ' The handler still gets an assist when he passed to the top-rated player.
                    If ballhandler <> shooter Then
                        Dim cvh As Integer = 0
                        Dim sid As String = ""
                        cvh = 0
                        sid = ""
                        While sid = ""
                            If Visitorteam(1, cvh).Value = ballhandler Then
                                sid = "good"
                                Exit While
                            Else
                                cvh = cvh + 1
                            End If
                        End While
                        sid = ""
                        vAST(cvh) = vAST(cvh) + 1
                        Visitorstats(5, cvh).Value = vAST(cvh)
                    End If
                    Visitorstats.Refresh()
                Else

                    sider = ""
                    Q2 = 0

                    While sider = ""
                        If Hometeam(1, Q2).Value = shooter Then
                            sider = "good"
                            Exit While
                        Else
                            Q2 = Q2 + 1
                        End If
                    End While

                    sider = ""

                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(Q2) = hpoints(Q2) + 2
                    hFGA(Q2) = hFGA(Q2) + 1
                    hFGM(Q2) = hFGM(Q2) + 1
                    Homestats(10, Q2).Value = hpoints(Q2)
                    If Homestats(10, Q2).Value > Hometeam(2, Q2).Value Then
                        Homestats(10, Q2).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, Q2).Value >= Hometeam(2, Q2).Value * 2 Then
                        Homestats(10, Q2).Style.ForeColor = Color.Aqua
                    End If

                    Homestats(1, Q2).Value = hFGM(Q2) & "-" & hFGA(Q2)

                    If ballhandler <> shooter Then
                        Dim cvh As Integer = 0
                        Dim sid As String = ""
                        cvh = 0
                        sid = ""
                        While sid = ""
                            If Hometeam(1, cvh).Value = ballhandler Then
                                sid = "good"
                                Exit While
                            Else
                                cvh = cvh + 1
                            End If
                        End While
                        sid = ""
                        hAST(cvh) = hAST(cvh) + 1
                        Homestats(5, cvh).Value = hAST(cvh)
                    End If
                    Homestats.Refresh()
                End If

                Visitorstats.Refresh()
                Homestats.Refresh()
                ballhandler = ""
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

            ' Steal hand-off with 'steali', 4 seconds.
            Case 52 To 53
                ' The first 'steali' band takes 4 seconds.
                time = time - 4
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 4
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 4
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)

                    End If
                    Q = Q + 1
                End While

                clockadjust()
                ' 'steali' is also the id for 68 to 71 and 96 to 98.
                FCSBid = "steali"
                FCSB()

            ' Charge hand-off. vsubnow and hsubnow are shown only after FCSB returns.
            Case 54 To 59
                ' A charge takes 4 seconds before the hand-off.
                time = time - 4
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 4
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 4
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                FCSBid = "charge"
                FCSB()
                ' Both vsubnow and hsubnow are shown, whichever side had the ball.
                vsubnow.Visible = True
                hsubnow.Visible = True

            ' Steals with 'steal' take 3 seconds, one less than the other hand-offs.
            Case 60 To 67
                time = time - 3
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 3
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 3
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                ' 'steal' is shared with 72 to 75 and 84 to 86.
                FCSBid = "steal"
                FCSB()

            Case 68 To 71
                ' The second 'steali' band takes 4 seconds, one more than the 'steal' bands around
                ' it.
                time = time - 4
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 4
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 4
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                FCSBid = "steali"
                FCSB()

            Case 72 To 75
                ' These rolls take 3 seconds and use the 'steal' id, as for 60 to 67.
                time = time - 3
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 3
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 3
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                FCSBid = "steal"
                FCSB()

            ' The out-of-bounds turnover is handled entirely here: text, turnover stat, possession
            ' swap and clock.
            Case 76 To 80
                SoundIs = "whistle"
                ' The whistle plays before the text is chosen.
                play_sound()
                ' From a Random, pxprandom runs 1 to 8, so the first line is picked only on 1 and
                ' the last only on 8. The others get two values each.
                pxprandom = Dice.Next(1, 9)
                Select Case pxprandom
                    Case 0 To 1
                        pxp.Text = ballhandler + " steps on the line! Out of bounds! That's a turnover!"
                    Case 2 To 3
                        pxp.Text = ballhandler + " works quickly, but throws the ball away! Out of bounds! That's a turnover!"
                    Case 4 To 5
                        pxp.Text = ballhandler + " loses his handle on the ball... Out of bounds! That's a turnover!"
                    Case 6 To 7
                        pxp.Text = ballhandler + " tries to work quickly, but loses the ball out of bounds! That's a turnover!"
                    Case 8 To 9
                        pxp.Text = ballhandler + " quickly passes the ball up, but it's over everyone! Out of bounds! That's a turnover!"
                End Select
                ' The text is repainted at once, before the turnover is recorded and possession
                ' changes.
                pxp.Refresh()
                ' vsubnow and hsubnow are shown, as on a charge.
                vsubnow.Visible = True
                hsubnow.Visible = True
                If vballboard.Visible = True Then
                    c = 0
                    shooter = ""
                    ' shooter doubles as the loop flag and is cleared straight after, so
                    ' 'turnover' never outlives the loop. The loop needs ballhandler in this
                    ' team's column 1.
                    While shooter = ""
                        If Visitorteam(1, c).Value = ballhandler Then
                            ' vTO counts turnovers per row, and column 8 shows the count.
                            vTO(c) = vTO(c) + 1
                            Visitorstats(8, c).Value = vTO(c)
                            Visitorstats.Refresh()
                            shooter = "turnover"
                            Exit While
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0
                    shooter = ""
                    ' Possession is swapped here, before the 3 seconds are taken and clockadjust
                    ' runs.
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    c = 0
                    shooter = ""
                    While shooter = ""
                        ' The home search matches ballhandler against Hometeam column 1 and counts
                        ' the turnover in hTO.
                        If Hometeam(1, c).Value = ballhandler Then
                            hTO(c) = hTO(c) + 1
                            Homestats(8, c).Value = hTO(c)
                            Homestats.Refresh()
                            shooter = "turnover"
                            Exit While
                        Else
                            c = c + 1
                        End If
                    End While
                    c = 0
                    shooter = ""
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If


                ' The 3 seconds are charged after the swap. The minutes loop credits both teams
                ' either way, so the order does not change who is credited.
                time = time - 3
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 3
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 3
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                ' ballhandler is cleared only after clockadjust has run.
                ballhandler = ""

                ' This is the same reset as after a basket, so no shot figures carry into the next
                ' possession.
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

            ' Non-shooting foul hand-off, 4 seconds.
            Case 81 To 83
                ' A non-shooting foul takes 4 seconds before the 'foul' hand-off. shooting_foul is
                ' not touched on these rolls.
                time = time - 4
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 4
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 4
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                FCSBid = "foul"
                FCSB()


            Case 84 To 86
                ' 84 to 86 is the third 'steal' band, and it also takes 3 seconds.
                time = time - 3
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 3
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 3
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                FCSBid = "steal"
                FCSB()

            Case 87 To 89
                ' A shooting foul takes 4 seconds. Its id is the same 'foul' as 81 to 83.
                time = time - 4
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 4
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 4
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                FCSBid = "foul"
                ' shooting_foul is set before FCSB is called.
                shooting_foul = True
                FCSB()

            Case 90 To 92
                ' These rolls take 4 seconds, then hand off with 'fouli'.
                time = time - 4
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 4
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 4
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                ' 'fouli' is its own FCSB id, separate from 'foul'.
                FCSBid = "fouli"
                FCSB()

            Case 93 To 95
                ' These rolls take 4 seconds, then hand off with 'block'.
                time = time - 4
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 4
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 4
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                ' Block with 'block', separate from the 'blocki' rolls.
                FCSBid = "block"
                FCSB()

            Case 96 To 98
                ' This is the third 'steali' band, with 4 seconds.
                time = time - 4
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 4
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 4
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                FCSBid = "steali"
                FCSB()

            ' Only 99 and 100 are shooting fouls. 101 and up, which only the turnover reroll can
            ' produce, go to FCSB as ordinary fouls. This routine only ever sets shooting_foul to
            ' True and never clears it.
            Case 99 To 111
                ' For example, a reroll to 105 reaches FCSB as an ordinary foul, while 100 arrives
                ' with shooting_foul raised.
                If Diceroll < 101 Then
                    shooting_foul = True
                End If
                ' Every roll in 99 to 111 takes 4 seconds.
                time = time - 4
                Dim Q As Integer = 0

                While Q <> 12
                    If Visitorteam(3, Q).Value <> "" Then
                        vseconds(Q) = vseconds(Q) + 4
                        vminutes(Q) = Math.Ceiling(vseconds(Q) / 60)
                        Visitorstats(0, Q).Value = vminutes(Q)
                    End If
                    If Hometeam(3, Q).Value <> "" Then
                        hseconds(Q) = hseconds(Q) + 4
                        hminutes(Q) = Math.Ceiling(hseconds(Q) / 60)
                        Homestats(0, Q).Value = hminutes(Q)
                    End If
                    Q = Q + 1
                End While

                clockadjust()
                FCSBid = "foul"
                FCSB()

        End Select
    End Sub
End Class
