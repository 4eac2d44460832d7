' Resolves a three-point play call for the team in possession, which every branch reads from
' vballboard.Visible (visitors) versus hballboard. playcall_threepoint may reroll a turnover-range
' Diceroll for a strong ballhandler. It then shifts Diceroll by the offense's level and sets
' levelshotmodifier, and maps the final roll to a dunk, a three, a long two, a turnover or an
' FCSB3 hand-off tagged by FCSBid. Jump shots only set shared result fields and call checkrebound
' on a miss, while the dunk and out-of-bounds paths score, swap the ball boards and reset those
' fields themselves. Each outcome deducts time, credits on-court seconds in both lineups and calls
' clockadjust.
Partial Public Class Gamecenter
    Inherits Form

    ''' <summary>
    ''' Nothing is returned; the method reads shared form state (Diceroll, Diceroll2, ballhandler,
    ''' vlevel or hlevel, press3modifer, the defense selectors) and writes its outcome back into
    ''' shared fields. Diceroll is rewritten in place by the reroll and level steps, and only the
    ''' final value picks the outcome case. A negative Diceroll (-2 or -1) passes both steps
    ''' unchanged, because every reroll and shift condition tests positive ranges only.
    ''' </summary>
    Sub playcall_threepoint()
        '--------------------------------------------------------------------------------------------------------------
        '                          THREE-POINT SHOT 
        '--------------------------------------------------------------------------------------------------------------
        Dim x As Integer = 0
        ' Both names start empty because the open-look, long-two, turnover and hand-off paths
        ' never assign defender, and the hand-off paths never assign shooter. Those values
        ' therefore stay empty instead of carrying over from the previous play.
        shooter = ""
        defender = ""


        '-------------------------------------------------------------------------------------------
        '...............computing expected points for ballhandler to decide on feeding the guy hot if you don't need a bucket though
        '-------------------------------------------------------------------------------------------
        If vballboard.Visible = True Then
            ' Holds history column 8 of the ballhandler's row. The reroll below treats values
            ' above 6 and values above 4 as the two tiers that may pull the play out of a
            ' turnover-range roll.
            Dim vbhppercentage As Decimal = 0

            x = 0
            Dim instance As String = ""
            ' Walks the team grid until column 1 equals ballhandler. Because instance starts as an
            ' empty string, an empty ballhandler ends the loop at once with the percentage still
            ' 0, so no reroll happens. That is the state after the dunk and out-of-bounds resets
            ' at the end of this method. A non-empty name that matches no row keeps raising x
            ' until the grid index goes out of range.
            Do Until instance = ballhandler
                instance = Visitorteam.Item(1, x).Value
                ' Read on every pass, so when the loop stops the value comes from the matching
                ' row, not from a row passed earlier.
                vbhppercentage = vhistory.Item(8, x).Value
                ' x advances only on a mismatch, which leaves it on the ballhandler's row when the
                ' loop ends.
                If instance <> ballhandler Then
                    x = x + 1
                End If
            Loop

            ' Rolls 68 to 83 are the forced-turnover, steal, out-of-bounds and block-setup cases
            ' further down. Only those rolls can be replaced here; rolls outside the band,
            ' including the negative dunk rolls, are left alone.
            If Diceroll > 67 And Diceroll < 84 Then
                ' Dice.Next excludes its upper bound, so dicetype runs 1 to 10. dicetype <= 5 is
                ' then a 50% chance and dicetype <= 3 a 30% chance.
                Dim dicetype As Integer = Dice.Next(1, 11)
                ' The tiers are exclusive: a value of 7 gets the 50% tier, 5 or 6 gets the 30%
                ' tier, and 4 or less gets no reroll. Example: value 7, Diceroll 70, dicetype 4
                ' sends Diceroll to a fresh draw.
                If vbhppercentage > 6 Then
                    If dicetype <= 5 Then
                        ' The redraw spans 1 to 110, the whole outcome table. It can land back in
                        ' 68 to 83 (16 of the 110 values), and it is not retried.
                        Diceroll = Dice.Next(1, 111)
                    End If
                ElseIf vbhppercentage > 4 Then
                    ' Covers values above 4 up to 6, because the > 6 test has already taken the
                    ' larger values.
                    If dicetype <= 3 Then
                        Diceroll = Dice.Next(1, 111)
                    End If
                End If
            End If
        Else
            ' Home-possession copy of the same ballhandler lookup and reroll, reading Hometeam and
            ' hhistory instead of the visitor grids.
            Dim hbhppercentage As Decimal = 0


            x = 0
            Dim instance As String = ""
            ' Same stopping rules as the visitor loop: an empty ballhandler exits immediately, and
            ' an unknown name runs past the last row.
            Do Until instance = ballhandler
                instance = Hometeam.Item(1, x).Value
                hbhppercentage = hhistory.Item(8, x).Value
                If instance <> ballhandler Then
                    x = x + 1
                End If
            Loop


            ' Same 68 to 83 band and the same 50% and 30% tiers as the visitor side, keyed on
            ' hhistory column 8.
            If Diceroll > 67 And Diceroll < 84 Then
                Dim dicetype As Integer = Dice.Next(1, 11)
                If hbhppercentage > 6 Then
                    If dicetype <= 5 Then
                        ' A single redraw from 1 to 110 that is kept even if it falls back into
                        ' the turnover band.
                        Diceroll = Dice.Next(1, 111)

                    End If
                ElseIf hbhppercentage > 4 Then
                    If dicetype <= 3 Then
                        Diceroll = Dice.Next(1, 111)

                    End If
                End If
            End If
        End If
        '-------------------------------------------------------------------------------------------
        'End...............computing expected points for ballhandler to decide on feeding the guy hot if you don't need a bucket though
        '-------------------------------------------------------------------------------------------




        '----------------------------------------------------------------------------------------------
        '.........visitor team has the ball
        '----------------------------------------------------------------------------------------------
        If vballboard.Visible = True Then
            ' diceside (1 to 100) is drawn once and shared by every shift in this branch, so its
            ' cut-offs read directly as percentages. The level Select sets levelshotmodifier,
            ' which every jump-shot threshold below adds, and may move Diceroll toward a better or
            ' worse case. A vlevel outside -20 to 30 matches no case and leaves levelshotmodifier
            ' at whatever value it held before this call.
            Dim diceside As Integer = Dice.Next(1, 101)

            '.................................creating cold, normal, and hot change to ratings depending on his level
            Select Case vlevel


                '.................levels -20 to -3
                Case -20 To -3

                    '............shooter level mods
                    levelshotmodifier = -30

                    '.......dice shifting... if he has a chance at making it, make it more likely he'll miss given his low level
                    If Diceroll >= 13 And Diceroll <= 15 _
                    Or Diceroll >= 28 And Diceroll <= 41 _
                    Or Diceroll >= 45 And Diceroll <= 50 _
                    Or Diceroll >= 60 And Diceroll <= 67 _
                    Or Diceroll >= 90 And Diceroll <= 92 Then
                        ' Levels -20 to -3 subtract 30 from thresholds. And binds tighter than Or,
                        ' so the test above is a plain union of ranges: 13-15, 28-41, 45-50, 60-67
                        ' and 90-92. Those are the open threes, the open SF and PF threes, the
                        ' long twos, the uncontested and falling threes and the late open PG
                        ' three. Every one of them is moved into a contested three below.
                        Select Case diceside
                            ' diceside never draws 0, so this arm holds only 1 to 9, nine rolls in
                            ' 100 against ten for each of the next seven arms.
                            Case 0 To 9
                                ' 3, 6, 9 and 12 all fall in the contested PG case 1-12. That
                                ' case's defender bands (under 4, 4-6, 7-9, above 9) make them
                                ' draw the PG, SG, SF and PF defender respectively.
                                Diceroll = 3
                            Case 10 To 19
                                Diceroll = 6
                            Case 20 To 29
                                Diceroll = 9
                            Case 30 To 39
                                Diceroll = 12
                            Case 40 To 49
                                ' 18, 21, 24 and 27 land in the contested SG case 16-27. Its
                                ' defender bands (under 19, 19-21, 22-24, above 24) give the PG,
                                ' SG, SF and PF defender in turn.
                                Diceroll = 18
                            Case 50 To 59
                                Diceroll = 21
                            Case 60 To 69
                                Diceroll = 24
                            Case 70 To 79
                                Diceroll = 27
                            Case 80 To 89
                                ' 53, 56 and 59 land in the contested best-shooter case 51-59. Its
                                ' bands (under 54, 54-56, above 56) pick the PG, SG and SF
                                ' defender.
                                Diceroll = 53
                            Case 90 To 94
                                ' A five-roll arm, so 56 comes up 5% of the time.
                                Diceroll = 56
                            Case 95 To 101
                                ' Only 95 to 100 can occur, so 59 comes up 6% of the time. The
                                ' arms together cover all 100 diceside values, so a matched open
                                ' look is always moved.
                                Diceroll = 59
                        End Select

                        '....dice shifting... if he has a chance at missing it, move it to ensure miss
                    ElseIf Diceroll >= 1 And Diceroll <= 27 _
                    Or Diceroll >= 51 And Diceroll <= 59 Then
                        ' Reached when the roll was already a contested three: 1-12, 16-27 or
                        ' 51-59, since 13-15 was caught by the first test. Low levels push these
                        ' further down. diceside 1-20 sends the roll to 82, 21-40 to 69 and 41-60
                        ' to 97, while 61-100 leaves it as it was.
                        Select Case diceside
                            Case 0 To 20
                                ' 82 falls in 81-83, the block setup that hands off to FCSB3 with
                                ' FCSBid "block".
                                Diceroll = 82
                            Case 21 To 40
                                ' 69 falls in 68-74, the forced turnover that hands off with
                                ' FCSBid "steal".
                                Diceroll = 69
                            Case 41 To 60
                                ' 97 falls in 93-98, which also hands off with FCSBid "block".
                                Diceroll = 97
                            ' An empty arm: diceside 61 to 100 (40%) keeps the contested roll, so
                            ' the low-level shooter still takes that contested shot.
                            Case 61 To 101

                        End Select
                    End If


                    '..................levels -2 to -1
                Case -2 To -1

                    '............shooter level mods
                    If vlevel = -2 Then
                        ' -2 takes 20 off every jump-shot threshold and -1 takes 10, against 30
                        ' for the band below -2.
                        levelshotmodifier = -20
                    Else
                        levelshotmodifier = -10
                    End If

                    '.......dice shifting... if he has a chance at making it, make it more likely he'll miss given his low level
                    If Diceroll >= 13 And Diceroll <= 15 _
                    Or Diceroll >= 28 And Diceroll <= 41 _
                    Or Diceroll >= 45 And Diceroll <= 50 _
                    Or Diceroll >= 60 And Diceroll <= 67 _
                    Or Diceroll >= 90 And Diceroll <= 92 Then
                        ' Levels -2 and -1 use the same open-to-contested table as the lower band.
                        ' They have no second branch, so a roll that is already contested is never
                        ' pushed to a turnover or block here.
                        Select Case diceside
                            Case 0 To 9
                                Diceroll = 3
                            Case 10 To 19
                                Diceroll = 6
                            Case 20 To 29
                                Diceroll = 9
                            Case 30 To 39
                                Diceroll = 12
                            Case 40 To 49
                                Diceroll = 18
                            Case 50 To 59
                                Diceroll = 21
                            Case 60 To 69
                                Diceroll = 24
                            Case 70 To 79
                                Diceroll = 27
                            Case 80 To 89
                                Diceroll = 53
                            Case 90 To 94
                                Diceroll = 56
                            Case 95 To 101
                                Diceroll = 59
                        End Select
                    End If


                    '..................levels 0
                Case 0
                    ' Level 0 leaves Diceroll untouched and adds nothing, so the roll produced by
                    ' the caller or by the reroll decides the outcome directly.
                    levelshotmodifier = 0 '..neutralized

                    '..................levels 1
                Case 1
                    ' Level 1 adds nothing to thresholds. Its only effect is the chance below to
                    ' turn a non-shot roll into an uncontested three.
                    levelshotmodifier = 0


                    '.......dice shifting... if he has a chance at NOT making it, move it to ensure he makes it
                    If Diceroll >= 42 And Diceroll <= 44 _
                    Or Diceroll >= 68 And Diceroll <= 83 _
                    Or Diceroll >= 93 And Diceroll <= 98 _
                    Or hdefense.SelectedIndex = 1 And (Diceroll = 11 _
                    Or Diceroll = 22 Or Diceroll = 33 _
                    Or Diceroll = 44 Or Diceroll = 55 _
                    Or Diceroll = 66 Or Diceroll = 77 _
                    Or Diceroll = 88 Or Diceroll = 99 Or _
                    Diceroll = 100) Then
                        ' The test above gathers the block, turnover and hand-off rolls (42-44,
                        ' 68-83, 93-98). Only when hdefense.SelectedIndex is 1 does it also gather
                        ' the doubles 11 to 99 and 100, since And binds tighter than Or and the
                        ' defense check applies to that list alone. diceside 1-50 turns the roll
                        ' into 46, and 51-100 keeps it.
                        If diceside <= 50 Then
                            ' 46 is in 45-50, the uncontested three by the on-court player with
                            ' the best history column 1, with a +10 threshold and no defender.
                            Diceroll = 46

                        Else

                        End If
                    Else

                    End If

                    '..................levels 2
                Case 2
                    '............shooter level mods
                    levelshotmodifier = 10

                    '.......dice shifting... if he has a chance at NOT making it, move it to ensure he makes it - a little more  
                    If Diceroll >= 42 And Diceroll <= 44 _
                    Or Diceroll >= 68 And Diceroll <= 83 _
                    Or Diceroll >= 93 And Diceroll <= 98 _
                    Or hdefense.SelectedIndex = 1 And (Diceroll = 11 _
                    Or Diceroll = 22 Or Diceroll = 33 _
                    Or Diceroll = 44 Or Diceroll = 55 _
                    Or Diceroll = 66 Or Diceroll = 77 _
                    Or Diceroll = 88 Or Diceroll = 99 Or _
                    Diceroll = 100) Then
                        ' Same set of rolls as level 1, but with a 75% chance (diceside 1-75) of
                        ' becoming 46. With hdefense index 1, rolls of 11, 22 and 55 are caught
                        ' here first, so they take this 75% shift rather than the 50% branches
                        ' below.
                        If diceside <= 75 Then
                            Diceroll = 46
                        Else

                        End If

                    ElseIf Diceroll >= 1 And Diceroll <= 12 Then
                        ' Contested PG three rolls: half of them (diceside 1-50) become 65.
                        If diceside <= 50 Then
                            ' 65 is in 64-67, the open PG three, which swaps the defender
                            ' subtraction for a flat +10 on the threshold.
                            Diceroll = 65
                        Else

                        End If

                    ElseIf Diceroll >= 16 And Diceroll <= 27 Then
                        ' Contested SG three rolls, again at 50%.
                        If diceside <= 50 Then
                            ' 14 is in 13-15, the open SG three with the same +10 threshold and no
                            ' defender.
                            Diceroll = 14
                        Else

                        End If
                    ElseIf Diceroll >= 51 And Diceroll <= 59 Then
                        ' Rolls outside every branch here pass through unchanged, for example
                        ' 28-41, 60-67 or 84-92.
                        If diceside <= 50 Then
                            ' 49 is in 45-50, turning a contested best-shooter three into the
                            ' uncontested one with the same shooter selection.
                            Diceroll = 49 '3-point shot
                        Else

                        End If

                    Else

                    End If

                    '..................levels 3 to 30
                Case 3 To 30

                    '.......dice shifting... if he has a chance at NOT making it, move it to ensure he makes it 
                    levelshotmodifier = 20

                    ' Levels 3 to 30 add 20 to thresholds and run the same four shifts as level 2
                    ' at 90% each. Example: Diceroll 72 (forced turnover) with diceside 40 becomes
                    ' 46, an uncontested three.
                    If Diceroll >= 42 And Diceroll <= 44 _
                    Or Diceroll >= 68 And Diceroll <= 83 _
                    Or Diceroll >= 93 And Diceroll <= 98 _
                    Or hdefense.SelectedIndex = 1 And (Diceroll = 11 _
                    Or Diceroll = 22 Or Diceroll = 33 _
                    Or Diceroll = 44 Or Diceroll = 55 _
                    Or Diceroll = 66 Or Diceroll = 77 _
                    Or Diceroll = 88 Or Diceroll = 99 Or _
                    Diceroll = 100) Then

                        ' diceside 1-90 shifts the roll; 91-100, one roll in ten, leaves the
                        ' block, turnover or hand-off roll in place.
                        If diceside <= 90 Then
                            Diceroll = 46
                        Else

                        End If

                    ElseIf Diceroll >= 1 And Diceroll <= 12 Then
                        If diceside <= 90 Then
                            ' 90% of contested PG rolls become the open PG look at 65.
                            Diceroll = 65
                        Else

                        End If

                    ElseIf Diceroll >= 16 And Diceroll <= 27 Then
                        If diceside <= 90 Then
                            ' 90% of contested SG rolls become the open SG look at 14.
                            Diceroll = 14
                        Else

                        End If
                    ElseIf Diceroll >= 51 And Diceroll <= 59 Then
                        If diceside <= 90 Then
                            ' 90% of contested best-shooter rolls become the uncontested look at
                            ' 49.
                            Diceroll = 49 '3-point shot
                        Else

                        End If

                    Else

                    End If

            End Select

            '----------------------------------------------------------------------------------------------
            '.........home team has the ball
            '----------------------------------------------------------------------------------------------
        Else

            ' Home-possession mirror of the level shifts, keyed on hlevel and, for the doubles
            ' rule, on Vdefense where the visitor branch read hdefense. diceside is drawn fresh
            ' here because only one of the two branches runs on a call.
            Dim diceside As Integer = Dice.Next(1, 101)

            '.................................creating cold, normal, and hot change to ratings depending on his level
            Select Case hlevel


                '.................levels -20 to -3
                Case -20 To -3

                    '............shooter level mods
                    levelshotmodifier = -30

                    '.......dice shifting... if he has a chance at making it, make it more likely he'll miss given his low level
                    If Diceroll >= 13 And Diceroll <= 15 _
                    Or Diceroll >= 28 And Diceroll <= 41 _
                    Or Diceroll >= 45 And Diceroll <= 50 _
                    Or Diceroll >= 60 And Diceroll <= 67 _
                    Or Diceroll >= 90 And Diceroll <= 92 Then
                        ' Same open-to-contested table as the visitor branch for levels -20 to -3,
                        ' with the -30 modifier set just above.
                        Select Case diceside
                            Case 0 To 9
                                Diceroll = 3
                            Case 10 To 19
                                Diceroll = 6
                            Case 20 To 29
                                Diceroll = 9
                            Case 30 To 39
                                Diceroll = 12
                            Case 40 To 49
                                Diceroll = 18
                            Case 50 To 59
                                Diceroll = 21
                            Case 60 To 69
                                Diceroll = 24
                            Case 70 To 79
                                Diceroll = 27
                            Case 80 To 89
                                Diceroll = 53
                            Case 90 To 94
                                Diceroll = 56
                            Case 95 To 101
                                ' Bounded by diceside's 1-100 range, this arm holds six rolls and
                                ' the 0 To 9 arm nine.
                                Diceroll = 59
                        End Select

                        '....dice shifting... if he has a chance at missing it, move it to ensure miss
                    ElseIf Diceroll >= 1 And Diceroll <= 27 _
                    Or Diceroll >= 51 And Diceroll <= 59 Then
                        ' Contested rolls 1-12, 16-27 and 51-59 go 20% each to 82 (block setup),
                        ' 69 (forced turnover) and 97 (block hand-off); the remaining 40% stay.
                        Select Case diceside
                            Case 0 To 20
                                Diceroll = 82
                            Case 21 To 40
                                Diceroll = 69
                            Case 41 To 60
                                Diceroll = 97
                            ' Empty arm: diceside 61-100 leaves Diceroll as it is.
                            Case 61 To 101

                        End Select
                    End If


                    '..................levels -2 to -1
                Case -2 To -1

                    '............shooter level mods
                    If hlevel = -2 Then
                        ' hlevel -2 gives -20; the Else gives -1 its -10.
                        levelshotmodifier = -20
                    Else
                        levelshotmodifier = -10
                    End If

                    '.......dice shifting... if he has a chance at making it, make it more likely he'll miss given his low level
                    If Diceroll >= 13 And Diceroll <= 15 _
                    Or Diceroll >= 28 And Diceroll <= 41 _
                    Or Diceroll >= 45 And Diceroll <= 50 _
                    Or Diceroll >= 60 And Diceroll <= 67 _
                    Or Diceroll >= 90 And Diceroll <= 92 Then
                        ' Only the open-to-contested shift applies at these levels; contested
                        ' rolls are kept.
                        Select Case diceside
                            Case 0 To 9
                                Diceroll = 3
                            Case 10 To 19
                                Diceroll = 6
                            Case 20 To 29
                                Diceroll = 9
                            Case 30 To 39
                                Diceroll = 12
                            Case 40 To 49
                                Diceroll = 18
                            Case 50 To 59
                                Diceroll = 21
                            Case 60 To 69
                                Diceroll = 24
                            Case 70 To 79
                                Diceroll = 27
                            Case 80 To 89
                                Diceroll = 53
                            Case 90 To 94
                                Diceroll = 56
                            Case 95 To 101
                                Diceroll = 59
                        End Select
                    End If


                    '..................levels 0
                Case 0
                    ' hlevel 0: no shift and a zero modifier.
                    levelshotmodifier = 0 '..neutralized

                    '..................levels 1
                Case 1
                    ' hlevel 1: zero modifier and a 50% chance of moving a non-shot roll to 46.
                    ' The doubles list here counts only when Vdefense.SelectedIndex is 1.
                    levelshotmodifier = 0

                    '.......dice shifting... if he has a chance at NOT making it, move it to ensure he makes it
                    If Diceroll >= 42 And Diceroll <= 44 _
                    Or Diceroll >= 68 And Diceroll <= 83 _
                    Or Diceroll >= 93 And Diceroll <= 98 _
                    Or Vdefense.SelectedIndex = 1 And (Diceroll = 11 _
                    Or Diceroll = 22 Or Diceroll = 33 _
                    Or Diceroll = 44 Or Diceroll = 55 _
                    Or Diceroll = 66 Or Diceroll = 77 _
                    Or Diceroll = 88 Or Diceroll = 99 Or _
                    Diceroll = 100) Then
                        ' diceside 1-50 gives 46, and 51-100 keeps the original roll.
                        If diceside <= 50 Then
                            Diceroll = 46

                        Else

                        End If
                    Else

                    End If

                    '..................levels 2
                Case 2
                    '............shooter level mods
                    levelshotmodifier = 10

                    '.......dice shifting... if he has a chance at NOT making it, move it to ensure he makes it - a little more  
                    If Diceroll >= 42 And Diceroll <= 44 _
                    Or Diceroll >= 68 And Diceroll <= 83 _
                    Or Diceroll >= 93 And Diceroll <= 98 _
                    Or Vdefense.SelectedIndex = 1 And (Diceroll = 11 _
                    Or Diceroll = 22 Or Diceroll = 33 _
                    Or Diceroll = 44 Or Diceroll = 55 _
                    Or Diceroll = 66 Or Diceroll = 77 _
                    Or Diceroll = 88 Or Diceroll = 99 Or _
                    Diceroll = 100) Then
                        ' 75% for hlevel 2. When Vdefense index is 1, the rolls 11, 22 and 55 take
                        ' this branch instead of the 50% ones below.
                        If diceside <= 75 Then
                            Diceroll = 46

                        Else

                        End If

                    ElseIf Diceroll >= 1 And Diceroll <= 12 Then
                        ' 50% of contested PG rolls move to 65.
                        If diceside <= 50 Then
                            Diceroll = 65
                        Else

                        End If

                    ElseIf Diceroll >= 16 And Diceroll <= 27 Then
                        ' 50% of contested SG rolls move to 14.
                        If diceside <= 50 Then
                            Diceroll = 14
                        Else

                        End If
                    ElseIf Diceroll >= 51 And Diceroll <= 59 Then
                        ' 50% of contested best-shooter rolls move to 49.
                        If diceside <= 50 Then
                            Diceroll = 49 '3-point shot
                        Else

                        End If

                    Else

                    End If

                    '..................levels 3 to 30
                Case 3 To 30

                    '.......dice shifting... if he has a chance at NOT making it, move it to ensure he makes it 
                    levelshotmodifier = 20

                    ' hlevel 3 to 30: +20 modifier and 90% shifts, exactly as in the visitor
                    ' branch.
                    If Diceroll >= 42 And Diceroll <= 44 _
                    Or Diceroll >= 68 And Diceroll <= 83 _
                    Or Diceroll >= 93 And Diceroll <= 98 _
                    Or Vdefense.SelectedIndex = 1 And (Diceroll = 11 _
                    Or Diceroll = 22 Or Diceroll = 33 _
                    Or Diceroll = 44 Or Diceroll = 55 _
                    Or Diceroll = 66 Or Diceroll = 77 _
                    Or Diceroll = 88 Or Diceroll = 99 Or _
                    Diceroll = 100) Then

                        ' 90% of the block, turnover, hand-off and doubles rolls become 46.
                        If diceside <= 90 Then
                            Diceroll = 46

                        Else

                        End If

                    ElseIf Diceroll >= 1 And Diceroll <= 12 Then
                        ' 90% of contested PG rolls become 65.
                        If diceside <= 90 Then
                            Diceroll = 65
                        Else

                        End If

                    ElseIf Diceroll >= 16 And Diceroll <= 27 Then
                        ' 90% of contested SG rolls become 14.
                        If diceside <= 90 Then
                            Diceroll = 14
                        Else

                        End If
                    ElseIf Diceroll >= 51 And Diceroll <= 59 Then
                        ' 90% of contested best-shooter rolls become 49.
                        If diceside <= 90 Then
                            Diceroll = 49 '3-point shot
                        Else

                        End If

                    Else

                    End If

            End Select


        End If

        '--------------------------------------------------------------------------------------------------------------
        '                          THREE-POINT PLAY RESULTS
        '--------------------------------------------------------------------------------------------------------------
        Select Case Diceroll


            '-------------------------------------------------------------------------------------------------------------------
            'CLEAN & CLEAR DUNK (-2 AND -1 ROLLS)
            '-------------------------------------------------------------------------------------------------------------------
            Case -2
                ' Case -2 is a dunk credited to the on-court player with the highest team-grid
                ' column 2; Case -1 picks by a different column. The sound plays at once here,
                ' whereas the jump-shot paths only set SoundIs.
                SoundIs = "dunk" : play_sound()
                ' theplaymaker tracks the highest column 2 seen so far. Strict greater-than keeps
                ' the earliest row on a tie, and if no on-court row exceeds 0, shooter stays
                ' empty.
                Dim theplaymaker As Decimal = 0
                If vballboard.Visible = True Then
                    shooter = ""
                    For x = 0 To 11 Step 1
                        ' Column 3 non-empty marks a row with a court slot; rows with an empty
                        ' slot are skipped.
                        If Visitorteam.Item(3, x).Value <> "" _
                        And Visitorteam.Item(2, x).Value > theplaymaker Then
                            shooter = Visitorteam.Item(1, x).Value
                            theplaymaker = Visitorteam.Item(2, x).Value

                        End If
                    Next
                    x = 0
                    theplaymaker = 0

                Else
                    ' Home copy of the same highest-column-2 pick over Hometeam.
                    shooter = ""
                    For x = 0 To 11 Step 1
                        If Hometeam.Item(3, x).Value <> "" _
                        And Hometeam.Item(2, x).Value > theplaymaker Then
                            shooter = Hometeam.Item(1, x).Value
                            theplaymaker = Hometeam.Item(2, x).Value

                        End If
                    Next
                    x = 0
                    theplaymaker = 0
                End If

                '..........let's do a bunch of dumb text now since you want to know which player had the ball on a string of non-passes
                If ballhandler = shooter Then
                    ' Dice.Next(1, 4) gives 1 to 3, so each of the three solo-drive texts is
                    ' equally likely when the ballhandler is also the chosen shooter.
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " dribbles it in all the way and JAMS it home!"

                        Case 2
                            pxp.Text = shooter & " takes the ball all the way in SLAMS home the finish!"

                        Case 3
                            pxp.Text = shooter & " drives in all the way through for the SLAM!"
                    End Select

                Else
                    ' Pass texts name both the ballhandler and the shooter.
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " dishes inside to " & shooter & ", who SLAMS it home!"

                        Case 2
                            pxp.Text = ballhandler & " gives to " & shooter & ", who waits, gets a pick, and DUNKS it!"
                            ' Only this variant hands the ball to the shooter. Because ballhandler
                            ' then equals shooter, the assist step further down credits no assist
                            ' for this text, while variants 1 and 3 do.
                            ballhandler = shooter

                        Case 3
                            pxp.Text = ballhandler & " moves the ball inside to " & shooter & ", who HAMMERS home the dunk!"
                    End Select

                End If


                ' A dunk needs no shot roll. Diceroll2 is cleared so no jump-shot roll is left in
                ' the shared field.
                Diceroll2 = 0
                ' A dunk charges normal_max seconds. The same amount is added to each on-court
                ' player below, so the team clock and player minutes move together.
                time = time - normal_max

                Dim y As Integer = 0

                y = 0
                ' Rows 0 to 11 of both grids are visited in one loop, so each grid needs at least
                ' 12 rows. Each team's slot column is checked separately, and only rows with a
                ' slot gain seconds.
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_max
                        ' Minutes round up: 59 s shows 1, 60 s shows 1 and 61 s shows 2. If
                        ' normal_max were 8, a player at 55 s would move to 63 s and show 2.
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_max
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                ' clockadjust is called after the deduction and the per-player update, the same
                ' order used on every other path in this method.
                clockadjust()

                Dim scoregetter As String = ""
                Dim z As Integer = 0
                If vballboard.Visible = True Then '..visitor team possession
                    scoregetter = "" : z = 0
                    ' Finds the shooter's row z by name. The loop has no upper bound, so shooter
                    ' must match a row; an empty shooter stops only at a row whose name is empty.
                    Do Until scoregetter = "good"
                        If Visitorteam.Item(1, z).Value = shooter Then
                            scoregetter = "good"
                        Else
                            z = z + 1
                        End If
                    Loop
                    scoregetter = ""

                    ' The dunk path scores directly, adding 2 to the team score and the
                    ' scoreboard, rather than leaving shotpointresults for the caller as the jump
                    ' shots do.
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()

                    ' Player totals are indexed by the same row z as the grids, so the arrays and
                    ' the grid rows must stay aligned.
                    vpoints(z) = vpoints(z) + 2
                    vFGA(z) = vFGA(z) + 1 'two point shots taken
                    vFGM(z) = vFGM(z) + 1 'two point shots made



                    ' Stats column 10 holds points; the colors below compare it with column 2 of
                    ' the team grid.
                    Visitorstats.Item(10, z).Value = vpoints(z)

                    ' Points above column 2 turn gold, and twice column 2 or more turns aqua,
                    ' which wins because it is assigned second. Example: with column 2 = 12, 13
                    ' points shows gold and 24 shows aqua. The shooter searches in the jump-shot
                    ' cases read an aqua points cell as a reason to halve the shooter's
                    ' percentage.
                    If Visitorstats.Item(10, z).Value > Visitorteam.Item(2, z).Value Then
                        Visitorstats.Item(10, z).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats.Item(10, z).Value >= Visitorteam.Item(2, z).Value * 2 Then
                        Visitorstats.Item(10, z).Style.ForeColor = Color.Aqua
                    End If

                    ' Column 1 shows made-attempted, so 5 makes in 9 tries reads "5-9".
                    Visitorstats.Item(1, z).Value = CStr(vFGM(z)) & "-" & CStr(vFGA(z))

                    ' The assist goes to the ballhandler's row only when he is not the shooter.
                    ' The lookup has no row limit, so ballhandler must be in column 1 of
                    ' Visitorteam.
                    If ballhandler <> shooter Then
                        ' The passer's row is found separately from z because it is a different
                        ' player.
                        Dim assister As Integer = 0
                        Dim passgetter As String = ""
                        assister = 0
                        passgetter = ""
                        ' passgetter is only a stop flag; it is cleared after the loop so no value
                        ' survives into the next lookup.
                        Do Until passgetter <> ""
                            If Visitorteam.Item(1, assister).Value = ballhandler Then
                                passgetter = "good"
                            Else
                                assister = assister + 1
                            End If
                        Loop
                        passgetter = ""

                        ' Assists are kept in stats column 5.
                        vAST(assister) = vAST(assister) + 1
                        Visitorstats.Item(5, assister).Value = vAST(assister)

                    End If

                    ' The visitor grid is redrawn here and again after the If, along with the home
                    ' grid.
                    Visitorstats.Refresh()

                Else '...home team possession
                    ' Home copy of the scorer lookup; the same unbounded search requires shooter
                    ' to be a Hometeam name.
                    scoregetter = "" : z = 0
                    Do Until scoregetter = "good"
                        If Hometeam.Item(1, z).Value = shooter Then
                            scoregetter = "good"
                        Else
                            z = z + 1
                        End If
                    Loop
                    scoregetter = ""

                    ' Adds 2 to hscore and shows it on the home scoreboard.
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()

                    hpoints(z) = hpoints(z) + 2
                    hFGA(z) = hFGA(z) + 1 'two point shots taken
                    hFGM(z) = hFGM(z) + 1 'two point shots made



                    ' Same gold and aqua thresholds against Hometeam column 2.
                    Homestats.Item(10, z).Value = hpoints(z)
                    If Homestats.Item(10, z).Value > Hometeam.Item(2, z).Value Then
                        Homestats.Item(10, z).Style.ForeColor = Color.Gold
                    End If
                    If Homestats.Item(10, z).Value >= Hometeam.Item(2, z).Value * 2 Then
                        Homestats.Item(10, z).Style.ForeColor = Color.Aqua
                    End If

                    ' Home made-attempted text in column 1, built from hFGM and hFGA.
                    Homestats.Item(1, z).Value = CStr(hFGM(z)) & "-" & CStr(hFGA(z))

                    ' Home assist: credited only when ballhandler differs from shooter, with the
                    ' passer found by name in Hometeam.
                    If ballhandler <> shooter Then
                        Dim assister As Integer = 0
                        Dim passgetter As String = ""
                        assister = 0
                        passgetter = ""
                        Do Until passgetter <> ""
                            If Hometeam.Item(1, assister).Value = ballhandler Then
                                passgetter = "good"
                            Else
                                assister = assister + 1
                            End If
                        Loop
                        passgetter = ""

                        ' Home assists are kept in column 5 of Homestats.
                        hAST(assister) = hAST(assister) + 1
                        Homestats.Item(5, assister).Value = hAST(assister)

                    End If

                    Homestats.Refresh()

                End If

                Visitorstats.Refresh()
                Homestats.Refresh()


                ' After this reset, a following call to this method finds an empty ballhandler,
                ' exits its lookup at once and skips the turnover reroll.
                ballhandler = "" '....resetting the ballhandler
                ' Possession changes by swapping which ball board is visible; that visibility is
                ' what every branch in this method tests.
                If vballboard.Visible = True Then
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If
                ' The dunk has already been scored and possession already swapped. Every shared
                ' field that the jump-shot paths use to describe a pending shot is therefore
                ' reset, so nothing reads as an unprocessed shot after this play.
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
                Exit Sub

                '--------------------------------------------------------------------------------------------------------------------
                '.....clean and clear DUNK
                '--------------------------------------------------------------------------------------------------------------------
            Case -1
                ' Case -1 is the same dunk as -2, except that the shooter is the on-court player
                ' with the highest history column 1. That is the column the three-point cases read
                ' as the shooting percentage.
                SoundIs = "dunk" : play_sound()
                Dim theplaymaker As Decimal = 0
                If vballboard.Visible = True Then
                    shooter = ""
                    For x = 0 To 11 Step 1
                        ' Strict greater-than against theplaymaker: the earliest row wins ties,
                        ' and shooter stays empty if no on-court value exceeds 0.
                        If Visitorteam.Item(3, x).Value <> "" _
                        And vhistory.Item(1, x).Value > theplaymaker Then
                            shooter = Visitorteam.Item(1, x).Value
                            theplaymaker = vhistory.Item(1, x).Value
                        End If
                    Next
                    x = 0
                    theplaymaker = 0
                Else
                    shooter = ""
                    For x = 0 To 11 Step 1
                        ' Home copy reading hhistory column 1.
                        If Hometeam.Item(3, x).Value <> "" _
                        And hhistory.Item(1, x).Value > theplaymaker Then
                            shooter = Hometeam.Item(1, x).Value
                            theplaymaker = hhistory.Item(1, x).Value
                        End If
                    Next
                    x = 0
                    theplaymaker = 0
                End If

                '..........let's do a bunch of dumb text now since you want to know which player had the ball on a string of non-passes
                If ballhandler = shooter Then
                    ' Solo texts when the chosen dunker already holds the ball; three equally
                    ' likely variants.
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " dribbles it in all the way and JAMS it home!"

                        Case 2
                            pxp.Text = shooter & " takes the ball all the way in SLAMS home the finish!"

                        Case 3
                            pxp.Text = shooter & " drives in all the way through for the SLAM!"
                    End Select

                Else
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " dishes inside to " & shooter & ", who SLAMS it home!"

                        Case 2
                            pxp.Text = ballhandler & " gives to " & shooter & ", who waits, gets a pick, and DUNKS it!"
                            ' As in Case -2, this text makes ballhandler the shooter, so no assist
                            ' is recorded for it.
                            ballhandler = shooter

                        Case 3
                            pxp.Text = ballhandler & " moves the ball inside to " & shooter & ", who HAMMERS home the dunk!"
                    End Select

                End If


                Diceroll2 = 0
                ' Same normal_max charge as the -2 dunk.
                time = time - normal_max

                Dim y As Integer = 0

                y = 0
                ' Adds normal_max to every on-court row of both teams and recomputes the
                ' rounded-up minutes.
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_max
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_max
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                clockadjust()

                Dim scoregetter As String = ""
                Dim z As Integer = 0
                If vballboard.Visible = True Then '..visitor team possession
                    scoregetter = "" : z = 0
                    ' Unbounded scorer lookup; shooter must be a Visitorteam name.
                    Do Until scoregetter = "good"
                        If Visitorteam.Item(1, z).Value = shooter Then
                            scoregetter = "good"
                        Else
                            z = z + 1
                        End If
                    Loop
                    scoregetter = ""

                    ' Two points straight onto vscore, the same scoring as the -2 dunk.
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()

                    vpoints(z) = vpoints(z) + 2
                    vFGA(z) = vFGA(z) + 1 'two point shots taken
                    vFGM(z) = vFGM(z) + 1 'two point shots made



                    Visitorstats.Item(10, z).Value = vpoints(z)

                    ' Gold above column 2, then aqua at double, which overrides gold when both
                    ' hold.
                    If Visitorstats.Item(10, z).Value > Visitorteam.Item(2, z).Value Then
                        Visitorstats.Item(10, z).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats.Item(10, z).Value >= Visitorteam.Item(2, z).Value * 2 Then
                        Visitorstats.Item(10, z).Style.ForeColor = Color.Aqua
                    End If

                    Visitorstats.Item(1, z).Value = CStr(vFGM(z)) & "-" & CStr(vFGA(z))

                    ' The visitor assist again needs the ballhandler to differ from the shooter.
                    If ballhandler <> shooter Then
                        Dim assister As Integer = 0
                        Dim passgetter As String = ""
                        assister = 0
                        passgetter = ""
                        Do Until passgetter <> ""
                            If Visitorteam.Item(1, assister).Value = ballhandler Then
                                passgetter = "good"
                            Else
                                assister = assister + 1
                            End If
                        Loop
                        passgetter = ""

                        vAST(assister) = vAST(assister) + 1
                        Visitorstats.Item(5, assister).Value = vAST(assister)

                    End If

                    Visitorstats.Refresh()

                Else '...home team possession
                    ' Home scoring copy for the -1 dunk.
                    scoregetter = "" : z = 0
                    Do Until scoregetter = "good"
                        If Hometeam.Item(1, z).Value = shooter Then
                            scoregetter = "good"
                        Else
                            z = z + 1
                        End If
                    Loop
                    scoregetter = ""

                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()

                    hpoints(z) = hpoints(z) + 2
                    hFGA(z) = hFGA(z) + 1 'two point shots taken
                    hFGM(z) = hFGM(z) + 1 'two point shots made



                    Homestats.Item(10, z).Value = hpoints(z)
                    ' Same gold and aqua rules for the home points cell.
                    If Homestats.Item(10, z).Value > Hometeam.Item(2, z).Value Then
                        Homestats.Item(10, z).Style.ForeColor = Color.Gold
                    End If
                    If Homestats.Item(10, z).Value >= Hometeam.Item(2, z).Value * 2 Then
                        Homestats.Item(10, z).Style.ForeColor = Color.Aqua
                    End If

                    Homestats.Item(1, z).Value = CStr(hFGM(z)) & "-" & CStr(hFGA(z))

                    ' Home assist rule, skipped when the second text made the shooter the
                    ' ballhandler.
                    If ballhandler <> shooter Then
                        Dim assister As Integer = 0
                        Dim passgetter As String = ""
                        assister = 0
                        passgetter = ""
                        Do Until passgetter <> ""
                            If Hometeam.Item(1, assister).Value = ballhandler Then
                                passgetter = "good"
                            Else
                                assister = assister + 1
                            End If
                        Loop
                        passgetter = ""

                        hAST(assister) = hAST(assister) + 1
                        Homestats.Item(5, assister).Value = hAST(assister)

                    End If

                    Homestats.Refresh()

                End If

                Visitorstats.Refresh()
                Homestats.Refresh()


                ' Same reset of ballhandler and the result fields as the -2 dunk, after which
                ' possession passes by the board swap.
                ballhandler = "" '....resetting the ballhandler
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
                Exit Sub

                '--------------------------------------------------------------------------------------------------------------------
                '.....CONTESTED THREE BY THE PG
                '--------------------------------------------------------------------------------------------------------------------
            Case 1 To 12
                '--------------------------------------------------------------------------------------------------------------------
                '.....SHOOTER SEARCH
                '--------------------------------------------------------------------------------------------------------------------
                If vballboard.Visible = True Then
                    ' Contested three by whichever row holds the PG slot. The search stops at the
                    ' first row with column 3 = "PG", so a lineup without one runs x past the
                    ' grid.
                    x = 0
                    shooter = ""

                    Do Until shooter <> ""
                        If Visitorteam.Item(3, x).Value = "PG" Then
                            shooter = Visitorteam.Item(1, x).Value
                            ' The base percentage is history column 1 passed through CInt, so a
                            ' fractional value is rounded with banker's rounding (37.5 gives 38,
                            ' 36.5 gives 36).
                            threepercentge = CInt(vhistory.Item(1, x).Value)

                            ' Column 0 of the team grid holds a listed position. A listed C or F
                            ' in the PG slot is fixed at 20 whatever his history says.
                            If Visitorteam.Item(0, x).Value = "C" Or Visitorteam.Item(0, x).Value = "F" Then
                                threepercentge = 20
                            End If

                            ' A red minutes cell (stats column 0) or an aqua points cell halves
                            ' the percentage. Otherwise, points above column 2 cost 10. ElseIf
                            ' means the two never stack: a base of 40 becomes 20 when red and 30
                            ' when merely over.
                            If Visitorstats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Visitorstats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Item(10, x).Value) > CInt(Visitorteam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If

                        Else
                            ' x advances only on a miss, so it ends on the PG's row.
                            x = x + 1
                        End If

                    Loop

                    'also get the defender's defense rating here
                    x = 0
                    ' defender is cleared to arm the loop below, which runs until a name is found.
                    ' x was reset just above because the shooter search left it on the PG row.
                    defender = ""


                    Do Until defender <> ""
                        ' The defender depends on the possibly shifted roll: 1-3 PG, 4-6 SG, 7-9
                        ' SF, 10-12 PF. Each arm needs both the slot and the band, so one slot
                        ' qualifies and the loop stops at the first home row holding it.
                        If Hometeam.Item(3, x).Value = "PG" And Diceroll < 4 _
                        Or Hometeam.Item(3, x).Value = "SG" And Diceroll > 3 And Diceroll < 7 _
                        Or Hometeam.Item(3, x).Value = "SF" And Diceroll > 6 And Diceroll < 10 _
                        Or Hometeam.Item(3, x).Value = "PF" And Diceroll > 9 Then

                            defender = Hometeam.Item(1, x).Value
                            ' Dpercentage is history column 6 of the defender's row; it is
                            ' subtracted from the contested threshold below.
                            Dpercentage = hhistory.Item(6, x).Value
                        Else
                            x = x + 1
                        End If
                    Loop


                Else '......home team is shooting
                    ' Home shooter: the same first-PG search and adjustments, against Hometeam,
                    ' hhistory and Homestats.
                    x = 0
                    shooter = ""

                    Do Until shooter <> ""
                        If Hometeam.Item(3, x).Value = "PG" Then
                            shooter = Hometeam.Item(1, x).Value
                            threepercentge = CInt(hhistory.Item(1, x).Value)
                            If Hometeam.Item(0, x).Value = "C" Or Hometeam.Item(0, x).Value = "F" Then
                                threepercentge = 20
                            End If

                            If Homestats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Homestats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Item(10, x).Value) > CInt(Hometeam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If

                        Else
                            x = x + 1
                        End If

                    Loop

                    'also get the defender's defense rating here
                    x = 0
                    defender = ""
                    Do Until defender <> ""
                        ' Visitor defender chosen by the same 1-3, 4-6, 7-9 and 10-12 bands.
                        If Visitorteam.Item(3, x).Value = "PG" And Diceroll < 4 _
                        Or Visitorteam.Item(3, x).Value = "SG" And Diceroll > 3 And Diceroll < 7 _
                        Or Visitorteam.Item(3, x).Value = "SF" And Diceroll > 6 And Diceroll < 10 _
                        Or Visitorteam.Item(3, x).Value = "PF" And Diceroll > 9 Then
                            defender = Visitorteam.Item(1, x).Value
                            ' The defender's rating comes from vhistory column 6.
                            Dpercentage = vhistory.Item(6, x).Value

                        Else
                            x = x + 1
                        End If
                    Loop

                End If
                '--------------------------------------------------------------------------------------------------------------------
                '.....X TEXT
                '--------------------------------------------------------------------------------------------------------------------
                If ballhandler = shooter Then
                    ' A solo text when the PG already has the ball, otherwise a pass text; every
                    ' variant names the defender.
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " goes outside and jacks a three over " & defender & "..."

                        Case 2
                            pxp.Text = shooter & " goes one-on-one against " & defender & ", now he fires a three..."

                        Case 3
                            pxp.Text = shooter & " dribbles along the perimeter, then puts a three-pointer up on " & defender & "..."
                    End Select

                Else
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " passes to " & shooter & ", who fires a three-pointer over " & defender & "..."

                        Case 2
                            pxp.Text = ballhandler & " feeds " & shooter & ", who lets a three-pointer go over " & defender & "..."
                            ' Only the second pass text moves the ball to the shooter; texts 1 and
                            ' 3 keep the passer in ballhandler.
                            ballhandler = shooter

                        Case 3
                            pxp.Text = ballhandler & " dishes to " & shooter & ", guarded by " & defender & "... now " & shooter & " launches a three..."
                    End Select

                End If

                ' The jump shot charges normal_setup here, and extratimeremoved is set to 2 in the
                ' result below rather than deducted now.
                time = time - normal_setup '..............................dropping time since a pass was made

                Dim y As Integer = 0

                y = 0
                ' Every on-court row of both teams gains normal_setup seconds.
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_setup
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_setup
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                clockadjust()


                '--------------------------------------------------------------------------------------------------------------------
                '.....X  MAKES A SHOT
                '--------------------------------------------------------------------------------------------------------------------
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then
                    ' The make test above passes when Diceroll2 <= threepercentge +
                    ' levelshotmodifier + press3modifer - Dpercentage. Example: 38 + 10 + 0 - 6 =
                    ' 42, so a Diceroll2 of 42 makes and 43 misses. Diceroll2 is not drawn in this
                    ' method; it arrives already set.
                    SoundIs = "make"

                    '....making three pointers
                    pxprandom = Dice.Next(1, 4)
                    ' The three variants differ only in the text stored in shotresolutionpxp.
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the three-pointer!..."

                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " strikes from beyond the arc!..."

                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits from downtown!..."

                    End Select

                    '....going into FCSB like a normal shot
                    THREEPA = 1
                    ' These fields describe the make for the caller: 3 points, one attempt and one
                    ' make in both the field-goal and three-point counts, possessionflip and
                    ' clearballhandler set, and shotresult True. No score or box-score cell is
                    ' changed in this path.
                    THREEPM = 1
                    FGmade = 1 'successful shot attempts
                    FGAresult = 1 'shot attempts
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub

                Else '...missing three pointers

                    ' A miss records one field-goal attempt and one three-point attempt, with no
                    ' make.
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    ' This path sets neither possessionflip nor clearballhandler, and shotresult
                    ' is set only after checkrebound returns.
                    checkrebound()
                    shotresult = True
                End If
                Exit Sub

                '--------------------------------------------------------------------------------------------------------------
                '                          OPEN THREE BY THE SG
                '--------------------------------------------------------------------------------------------------------------
            Case 13 To 15
                '--------------------------------------------------------------------------------------------------------------------
                '.....SHOOTER SEARCH
                '--------------------------------------------------------------------------------------------------------------------
                If vballboard.Visible = True Then
                    ' Open SG three: the first row in the SG slot shoots, no defender is chosen,
                    ' and the threshold gains a flat +10 instead of subtracting Dpercentage.
                    x = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Visitorteam.Item(3, x).Value = "SG" Then
                            shooter = Visitorteam.Item(1, x).Value
                            threepercentge = CInt(vhistory.Item(1, x).Value)
                            ' Only a listed C is forced to 20 in the SG slot; a listed F keeps his
                            ' history value, unlike in the PG cases.
                            If Visitorteam.Item(0, x).Value = "C" Then
                                threepercentge = 20
                            End If

                            ' Same halving for a red minutes cell or aqua points, or the -10 drop
                            ' for points over column 2.
                            If Visitorstats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Visitorstats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Item(10, x).Value) > CInt(Visitorteam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If

                        Else
                            x = x + 1
                        End If
                    Loop
                    x = 0

                Else '......home team is shooting
                    ' Home SG search, stopping at the first SG slot in Hometeam.
                    x = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Hometeam.Item(3, x).Value = "SG" Then
                            shooter = Hometeam.Item(1, x).Value
                            threepercentge = CInt(hhistory.Item(1, x).Value)
                            ' In the home SG slot too, only a listed C is forced to 20.
                            If Hometeam.Item(0, x).Value = "C" Then
                                threepercentge = 20
                            End If

                            If Homestats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Homestats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Item(10, x).Value) > CInt(Hometeam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If

                        Else
                            x = x + 1
                        End If
                    Loop
                    x = 0

                End If
                '--------------------------------------------------------------------------------------------------------------------
                '.....X TEXT
                '--------------------------------------------------------------------------------------------------------------------
                If ballhandler = shooter Then
                    ' Open-look texts never mention a defender, and defender stays empty from the
                    ' start of the method.
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " dribbles, looks, then fires a wide-open three..."

                        Case 2
                            pxp.Text = shooter & " takes the ball outside and jacks up an open three..."

                        Case 3
                            pxp.Text = shooter & " dribbles, has space, now pops a wide-open three pointer..."
                    End Select

                Else
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " dishes out to " & shooter & ", for a wide-open three pointer..."

                        Case 2
                            pxp.Text = ballhandler & " passes out to " & shooter & ", who pauses, finds space, now launches an open three..."
                            ' Only this text sets ballhandler to the shooter.
                            ballhandler = shooter

                        Case 3
                            pxp.Text = ballhandler & " moves the ball to " & shooter & ", who pops a wide-open three-pointer..."
                    End Select

                End If
                ' Same normal_setup charge as the contested cases.
                time = time - normal_setup '..............................dropping time since a pass was made

                Dim y As Integer = 0

                y = 0
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_setup
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_setup
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                clockadjust()


                '--------------------------------------------------------------------------------------------------------------------
                '.....X  MAKES A SHOT
                '--------------------------------------------------------------------------------------------------------------------
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    ' Open threshold: threepercentge + levelshotmodifier + press3modifer + 10.
                    ' Example: 35 + 0 + 0 + 10 = 45, so a Diceroll2 of 45 makes.
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "!..."

                        Case 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the open three!..."

                        Case 3
                            ' The swish text also replaces SoundIs "make" with "swish". It runs
                            ' after the make sound is set, so it wins.
                            shotresolutionpxp = "SWISH! " & shooter & " nails the open three!..." : SoundIs = "swish"

                    End Select
                    ' Same make fields as the contested PG case: 3 points, possessionflip,
                    ' clearballhandler and shotresult.
                    FGmade = 1 'successful shot attempts
                    FGAresult = 1 'shot attempts
                    THREEPA = 1
                    THREEPM = 1
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub

                Else '...missing three pointers

                    ' Miss: attempt counts only, then checkrebound, then shotresult.
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True

                End If
                Exit Sub

                '--------------------------------------------------------------------------------------------------------------
                '                          CONTESTED THREE BY THE SG
                '--------------------------------------------------------------------------------------------------------------
            Case 16 To 27
                '--------------------------------------------------------------------------------------------------------------------
                '.....SHOOTER SEARCH
                '--------------------------------------------------------------------------------------------------------------------
                If vballboard.Visible = True Then
                    ' Contested SG three: the SG-slot shooter as in 13-15, with a listed C forced
                    ' to 20, plus a defender picked from the home lineup.
                    x = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Visitorteam.Item(3, x).Value = "SG" Then
                            shooter = Visitorteam.Item(1, x).Value
                            threepercentge = CInt(vhistory.Item(1, x).Value)
                            If Visitorteam.Item(0, x).Value = "C" Then
                                threepercentge = 20
                            End If

                            If Visitorstats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Visitorstats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Item(10, x).Value) > CInt(Visitorteam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If

                        Else
                            x = x + 1
                        End If
                    Loop

                    'also get the defender's defense rating here
                    x = 0
                    defender = ""
                    ' x was zeroed above; the loop stops on the first home row holding the slot
                    ' the roll selects.
                    Do Until defender <> ""
                        ' Bands for this case: 16-18 PG, 19-21 SG, 22-24 SF, 25-27 PF. Example: a
                        ' roll of 23 stops at the home SF.
                        If Hometeam.Item(3, x).Value = "PG" And Diceroll < 19 _
                        Or Hometeam.Item(3, x).Value = "SG" And Diceroll > 18 And Diceroll < 22 _
                        Or Hometeam.Item(3, x).Value = "SF" And Diceroll > 21 And Diceroll < 25 _
                        Or Hometeam.Item(3, x).Value = "PF" And Diceroll > 24 Then
                            defender = Hometeam.Item(1, x).Value
                            ' hhistory column 6 of the defender becomes Dpercentage.
                            Dpercentage = hhistory.Item(6, x).Value
                        Else
                            x = x + 1
                        End If
                    Loop


                Else '......home team is shooting
                    ' Home shooter search for the SG slot.
                    x = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Hometeam.Item(3, x).Value = "SG" Then
                            shooter = Hometeam.Item(1, x).Value
                            threepercentge = CInt(hhistory.Item(1, x).Value)
                            If Hometeam.Item(0, x).Value = "C" Then
                                threepercentge = 20
                            End If

                            If Homestats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Homestats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Item(10, x).Value) > CInt(Hometeam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If

                        Else
                            x = x + 1
                        End If
                    Loop

                    'also get the defender's defense rating here
                    x = 0
                    defender = ""
                    Do Until defender <> ""
                        ' Same four bands, applied to the visitor lineup.
                        If Visitorteam.Item(3, x).Value = "PG" And Diceroll < 19 _
                        Or Visitorteam.Item(3, x).Value = "SG" And Diceroll > 18 And Diceroll < 22 _
                        Or Visitorteam.Item(3, x).Value = "SF" And Diceroll > 21 And Diceroll < 25 _
                        Or Visitorteam.Item(3, x).Value = "PF" And Diceroll > 24 Then
                            defender = Visitorteam.Item(1, x).Value
                            Dpercentage = vhistory.Item(6, x).Value
                        Else
                            x = x + 1
                        End If
                    Loop

                End If
                '--------------------------------------------------------------------------------------------------------------------
                '.....X TEXT
                '--------------------------------------------------------------------------------------------------------------------
                If ballhandler = shooter Then
                    ' Same contested texts as the PG case, each naming the defender.
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " goes outside and jacks a three over " & defender & "..."

                        Case 2
                            pxp.Text = shooter & " goes one-on-one against " & defender & ", now he fires a three..."

                        Case 3
                            pxp.Text = shooter & " dribbles along the perimeter, then puts a three-pointer up on " & defender & "..."
                    End Select

                Else
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " passes to " & shooter & ", who fires a three-pointer over " & defender & "..."

                        Case 2
                            pxp.Text = ballhandler & " feeds " & shooter & ", who lets a three-pointer go over " & defender & "..."
                            ' Only the second pass text makes the shooter the ballhandler.
                            ballhandler = shooter

                        Case 3
                            pxp.Text = ballhandler & " dishes to " & shooter & ", guarded by " & defender & "... now " & shooter & " launches a three..."
                    End Select

                End If
                ' normal_setup deducted before the shot is judged.
                time = time - normal_setup '..............................dropping time since a pass was made

                Dim y As Integer = 0

                y = 0
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_setup
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_setup
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                clockadjust()


                '--------------------------------------------------------------------------------------------------------------------
                '.....X  MAKES A SHOT
                '--------------------------------------------------------------------------------------------------------------------
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then
                    ' Made when Diceroll2 <= threepercentge + levelshotmodifier + press3modifer -
                    ' Dpercentage. Example: 40 - 20 (level -2) + 0 - 7 = 13, so only a Diceroll2
                    ' of 13 or less makes.
                    SoundIs = "make"
                    '....making three pointers
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the three-pointer!..."

                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " strikes from beyond the arc!..."

                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits from downtown!..."

                    End Select

                    '....going into FCSB like a normal shot
                    THREEPA = 1
                    THREEPM = 1
                    FGmade = 1 'successful shot attempts
                    FGAresult = 1 'shot attempts
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub

                Else '...missing three pointers

                    ' Miss: one field-goal and one three-point attempt, then checkrebound.
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
                Exit Sub

                '--------------------------------------------------------------------------------------------------------------
                '                          OPEN THREE BY THE SF
                '--------------------------------------------------------------------------------------------------------------
            Case 28 To 30
                '--------------------------------------------------------------------------------------------------------------------
                '.....SHOOTER SEARCH
                '--------------------------------------------------------------------------------------------------------------------
                If vballboard.Visible = True Then
                    ' Open SF three: the first row in the SF slot shoots. No listed-position
                    ' override applies here, so a guard or center in that slot keeps his history
                    ' percentage.
                    x = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Visitorteam.Item(3, x).Value = "SF" Then
                            shooter = Visitorteam.Item(1, x).Value
                            threepercentge = CInt(vhistory.Item(1, x).Value)

                            ' Only the red or aqua halving, or the -10 drop, adjusts the SF's
                            ' percentage.
                            If Visitorstats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Visitorstats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Item(10, x).Value) > CInt(Visitorteam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If

                        Else
                            x = x + 1
                        End If
                    Loop
                    x = 0

                Else '......home team is shooting
                    x = 0
                    shooter = ""
                    Do Until shooter <> ""
                        ' Home SF search, with no listed-position override either.
                        If Hometeam.Item(3, x).Value = "SF" Then
                            shooter = Hometeam.Item(1, x).Value
                            threepercentge = CInt(hhistory.Item(1, x).Value)

                            If Homestats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Homestats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Item(10, x).Value) > CInt(Hometeam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If

                        Else
                            x = x + 1
                        End If
                    Loop
                    x = 0

                End If
                '--------------------------------------------------------------------------------------------------------------------
                '.....X TEXT
                '--------------------------------------------------------------------------------------------------------------------
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " dribbles, looks, then fires a wide-open three..."

                        Case 2
                            pxp.Text = shooter & " takes the ball outside and jacks up an open three..."

                        Case 3
                            pxp.Text = shooter & " dribbles, has space, now pops a wide-open three pointer..."
                    End Select

                Else
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " dishes out to " & shooter & ", for a wide-open three pointer..."

                        Case 2
                            pxp.Text = ballhandler & " passes out to " & shooter & ", who pauses, finds space, now launches an open three..."
                            ' Only this text hands the ball to the shooter.
                            ballhandler = shooter

                        Case 3
                            pxp.Text = ballhandler & " moves the ball to " & shooter & ", who pops a wide-open three-pointer..."
                    End Select

                End If
                ' normal_setup for the open look.
                time = time - normal_setup '..............................dropping time since a pass was made

                Dim y As Integer = 0

                y = 0
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_setup
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_setup
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                clockadjust()


                '--------------------------------------------------------------------------------------------------------------------
                '.....X  MAKES A SHOT
                '--------------------------------------------------------------------------------------------------------------------
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    ' Open threshold with the flat +10 and no defender term.
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "!..."

                        Case 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the open three!..."

                        Case 3
                            ' The swish variant overrides the make sound.
                            shotresolutionpxp = "SWISH! " & shooter & " nails the open three!..." : SoundIs = "swish"

                    End Select
                    FGmade = 1 'successful shot attempts
                    FGAresult = 1 'shot attempts
                    THREEPA = 1
                    THREEPM = 1
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub

                Else '...missing three pointers

                    ' Miss records the attempts and hands off to checkrebound.
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
                Exit Sub


                '--------------------------------------------------------------------------------------------------------------
                '                          OPEN THREE BY THE PF -- GUARDS PLAYING THE SPOT DON'T KNOW WHAT THEY ARE DOING SHOOTING A THREE
                '--------------------------------------------------------------------------------------------------------------
            Case 31 To 34
                '--------------------------------------------------------------------------------------------------------------------
                '.....SHOOTER SEARCH
                '--------------------------------------------------------------------------------------------------------------------
                If vballboard.Visible = True Then
                    ' Open PF three: the first row in the PF slot shoots, and only a listed G in
                    ' that slot is forced to 20.
                    x = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Visitorteam.Item(3, x).Value = "PF" Then
                            shooter = Visitorteam.Item(1, x).Value
                            threepercentge = CInt(vhistory.Item(1, x).Value)
                            ' A listed C or F in the PF slot keeps his history percentage.
                            If Visitorteam.Item(0, x).Value = "G" Then
                                threepercentge = 20
                            End If

                            If Visitorstats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Visitorstats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Item(10, x).Value) > CInt(Visitorteam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If
                        Else
                            x = x + 1
                        End If
                    Loop
                    x = 0

                Else '......home team is shooting
                    x = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Hometeam.Item(3, x).Value = "PF" Then
                            shooter = Hometeam.Item(1, x).Value
                            threepercentge = CInt(hhistory.Item(1, x).Value)
                            ' Home PF: the same listed-G override.
                            If Hometeam.Item(0, x).Value = "G" Then
                                threepercentge = 20
                            End If

                            If Homestats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Homestats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Item(10, x).Value) > CInt(Hometeam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If

                        Else
                            x = x + 1
                        End If
                    Loop
                    x = 0

                End If
                '--------------------------------------------------------------------------------------------------------------------
                '.....X TEXT
                '--------------------------------------------------------------------------------------------------------------------
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            ' These texts repeat the shooter's name and stress that he is
                            ' unguarded; none uses defender.
                            pxp.Text = shooter & " dribbles into space, now wide open, " & shooter & " will shoot a wide-open three!..."

                        Case 2
                            pxp.Text = shooter & " has the ball at the edge of the arc... Completely unguarded, " & shooter & " takes the three!..."

                        Case 3
                            pxp.Text = shooter & " dribbles into space, now throws up a wide-open three pointer!..."
                    End Select

                Else
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " dishes out to " & shooter & ", who is WIDE open... " & shooter & " will lauch a three pointer!..."

                        Case 2
                            pxp.Text = ballhandler & " passes out to " & shooter & ", completely un-guarded, who heaves up an open three!..."
                            ' Only the second pass text sets ballhandler to the shooter.
                            ballhandler = shooter

                        Case 3
                            pxp.Text = ballhandler & " moves the ball to " & shooter & ", who goes for a wide-open three-pointer!..."
                    End Select

                End If
                ' normal_setup for the setup.
                time = time - normal_setup '..............................dropping time since a pass was made

                Dim y As Integer = 0

                y = 0
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_setup
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_setup
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                clockadjust()


                '--------------------------------------------------------------------------------------------------------------------
                '.....X  MAKES A SHOT
                '--------------------------------------------------------------------------------------------------------------------
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    ' Same +10 open threshold. Example: a PF with history 24, level +20 and
                    ' press3modifer 0 makes on any Diceroll2 up to 54.
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "! Wow!..."

                        Case 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the unlikely three!..."

                        Case 3
                            shotresolutionpxp = "SWISH! " & shooter & " nails the open three! Oh my!..." : SoundIs = "swish"

                    End Select
                    FGmade = 1 'successful shot attempts
                    FGAresult = 1 'shot attempts
                    THREEPA = 1
                    THREEPM = 1
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub

                Else '...missing three pointers

                    ' Miss: attempts only, then checkrebound.
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
                Exit Sub


                '--------------------------------------------------------------------------------------------------------------
                '                          LONG TWO JUMPER -- TOO QUICK AND FORCE THE SHOT TOO EARLY
                '--------------------------------------------------------------------------------------------------------------
            Case 35 To 37
                '--------------------------------------------------------------------------------------------------------------------
                '.....SHOOTER SEARCH
                '--------------------------------------------------------------------------------------------------------------------
                Dim THECURRENTHIGHTWOPERCENTAGE As Decimal = 0
                Dim INITIALCURRENTHIGHTWOPERCENTAGE As Decimal = 0
                ' Long two by the on-court player with the highest team-grid column 2, the column
                ' the -2 dunk also uses.
                If vballboard.Visible = True Then
                    x = 0
                    shooter = ""
                    ' Scans all 12 rows without stopping. Each row that beats the running maximum
                    ' replaces shooter and recomputes twopercentage, so the last row to set a new
                    ' high is the one whose values remain. Ties keep the earlier row.
                    Do Until x >= 12
                        If Visitorteam.Item(3, x).Value <> "" _
                        And Visitorteam.Item(2, x).Value > THECURRENTHIGHTWOPERCENTAGE Then

                            '........this block is to find the shootingpercentage of a new potential shooter
                            shooter = Visitorteam.Item(1, x).Value
                            ' twopercentage comes from history column 0, rounded by CInt.
                            twopercentage = CInt(vhistory.Item(0, x).Value)

                            ' Slot mismatches forced to 20: a listed F in the PG slot, a C in PG
                            ' or SG, a G in PF or C. And binds tighter than Or, so each clause
                            ' pairs one listed position with its slot test.
                            If Visitorteam.Item(0, x).Value = "F" And Visitorteam.Item(3, x).Value = "PG" _
                                    Or Visitorteam.Item(0, x).Value = "C" And (Visitorteam.Item(3, x).Value = "PG" Or Visitorteam.Item(3, x).Value = "SG") _
                                    Or Visitorteam.Item(0, x).Value = "G" And (Visitorteam.Item(3, x).Value = "PF" Or Visitorteam.Item(3, x).Value = "C") Then
                                twopercentage = 20
                            End If

                            ' Same red or aqua halving, or -10 drop, as in the three-point
                            ' searches.
                            If Visitorstats.Item(0, x).Style.ForeColor = Color.Red _
                                    Or Visitorstats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats.Item(10, x).Value) > CInt(Visitorteam.Item(2, x).Value) Then
                                twopercentage = twopercentage - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If
                            ' The running maximum stores the raw column 2, not the adjusted
                            ' percentage, so the adjustments do not change who is picked.
                            THECURRENTHIGHTWOPERCENTAGE = Visitorteam.Item(2, x).Value

                            ' Both arms advance x, so the loop always ends after row 11.
                            x = x + 1
                        Else
                            x = x + 1
                        End If
                    Loop
                    x = 0
                    THECURRENTHIGHTWOPERCENTAGE = 0


                Else '......home team is shooting
                    x = 0
                    shooter = ""
                    Do Until x >= 12
                        If Hometeam.Item(3, x).Value <> "" _
                        And Hometeam.Item(2, x).Value > THECURRENTHIGHTWOPERCENTAGE Then

                            '........this block is to find the shootingpercentage of a new potential shooter
                            shooter = Hometeam.Item(1, x).Value
                            twopercentage = CInt(hhistory.Item(0, x).Value)

                            ' Home copy of the slot-mismatch rule.
                            If Hometeam.Item(0, x).Value = "F" And Hometeam.Item(3, x).Value = "PG" _
                                    Or Hometeam.Item(0, x).Value = "C" And (Hometeam.Item(3, x).Value = "PG" Or Hometeam.Item(3, x).Value = "SG") _
                                    Or Hometeam.Item(0, x).Value = "G" And (Hometeam.Item(3, x).Value = "PF" Or Hometeam.Item(3, x).Value = "C") Then

                                twopercentage = 20
                            End If

                            If Homestats.Item(0, x).Style.ForeColor = Color.Red _
                                    Or Homestats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats.Item(10, x).Value) > CInt(Hometeam.Item(2, x).Value) Then
                                twopercentage = twopercentage - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If
                            ' Home running maximum, also on raw column 2.
                            THECURRENTHIGHTWOPERCENTAGE = Hometeam.Item(2, x).Value

                            x = x + 1
                        Else
                            x = x + 1
                        End If
                    Loop
                    x = 0
                    THECURRENTHIGHTWOPERCENTAGE = 0

                End If
                '--------------------------------------------------------------------------------------------------------------------
                '.....X TEXT
                '--------------------------------------------------------------------------------------------------------------------
                If ballhandler = shooter Then
                    ' Long-two texts; the shooter is described at or just inside the arc.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " dribbles it out... Foot on the line, " & shooter & " launches a long two..."

                        Case 2
                            pxp.Text = shooter & " has it just inside the arc, he'll jack up a long two..."

                        Case 3
                            pxp.Text = shooter & " will shoot a three-pointer--no--it's a long two..."

                    End Select

                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " dishes out to " & shooter & ", who shoots a long two with his foot on the line..."

                        Case 2
                            pxp.Text = ballhandler & " passes to " & shooter & ", who shoots an open two from just inside the arc..."
                            ' Only the second pass text sets ballhandler to the shooter.
                            ballhandler = shooter

                        Case 3
                            pxp.Text = ballhandler & " kicks the ball to " & shooter & ", who pulls up JUST inside the three-point line with a jumper..."

                    End Select
                End If
                ' normal_setup for the long two.
                time = time - normal_setup '..............................dropping time since a pass was made

                Dim y As Integer = 0

                y = 0
                ' y >= 12 stops at the same point as the other loops' y = 12.
                Do Until y >= 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_setup
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_setup
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                clockadjust()


                '--------------------------------------------------------------------------------------------------------------------
                '.....X  MAKES A SHOT
                '--------------------------------------------------------------------------------------------------------------------
                If Diceroll2 <= twopercentage + levelshotmodifier + 10 Then
                    ' Long-two threshold: twopercentage + levelshotmodifier + 10. Neither
                    ' press3modifer nor Dpercentage enters it. Example: 45 + 10 + 10 = 65.
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the long jumper..."

                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " from just inside the arc..."

                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the long two..."

                    End Select
                    FGmade = 1 'successful shot attempts
                    FGAresult = 1 'shot attempts
                    ' Two points. THREEPA and THREEPM are not set by this path, so the make counts
                    ' only as a field goal.
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub

                Else '...missing the long two
                    ' Miss: one field-goal attempt and no three-point attempt, then checkrebound.
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
                Exit Sub

                '--------------------------------------------------------------------------------------------------------------
                '                          LONG TWO JUMPER -- YOU'RE NOT GOING TO THE HOOP, YOU'RE JUST SHOOTING A JUMPER
                '--------------------------------------------------------------------------------------------------------------
            Case 38 To 41
                '--------------------------------------------------------------------------------------------------------------------
                '.....SHOOTER SEARCH
                '--------------------------------------------------------------------------------------------------------------------
                Dim THECURRENTHIHPGUY As Decimal = 0
                ' Long two chosen by the highest history column 1, with the percentage taken from
                ' column 0.
                If vballboard.Visible = True Then
                    x = 0
                    shooter = ""

                    ' Both arms of the If advance x, so all 12 rows are checked.
                    Do Until x = 12
                        ' The pick is the player with the highest history column 1, and
                        ' twopercentage comes from history column 0.
                        If Visitorteam.Item(3, x).Value <> "" _
                        And vhistory.Item(1, x).Value > THECURRENTHIHPGUY Then

                            '........capture the hppercentage of new person
                            shooter = Visitorteam.Item(1, x).Value
                            twopercentage = CInt(vhistory.Item(0, x).Value)

                            ' Same F, C and G slot-mismatch rule as 35-37, which sets the
                            ' percentage to 20.
                            If Visitorteam.Item(0, x).Value = "F" And Visitorteam.Item(3, x).Value = "PG" _
                                Or Visitorteam.Item(0, x).Value = "C" And (Visitorteam.Item(3, x).Value = "PG" Or Visitorteam.Item(3, x).Value = "SG") _
                                Or Visitorteam.Item(0, x).Value = "G" And (Visitorteam.Item(3, x).Value = "PF" Or Visitorteam.Item(3, x).Value = "C") Then

                                twopercentage = 20
                            End If

                            If Visitorstats.Item(0, x).Style.ForeColor = Color.Red _
                                Or Visitorstats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats.Item(10, x).Value) > CInt(Visitorteam.Item(2, x).Value) Then
                                twopercentage = twopercentage - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If
                            ' The running maximum is the raw history column 1, so the adjustments
                            ' do not change the choice.
                            THECURRENTHIHPGUY = vhistory.Item(1, x).Value

                            x = x + 1
                        Else
                            x = x + 1
                        End If
                    Loop
                    x = 0
                    THECURRENTHIHPGUY = 0

                Else '......home team is shooting
                    x = 0
                    shooter = ""

                    Do Until x = 12
                        ' Home copy, choosing by hhistory column 1.
                        If Hometeam.Item(3, x).Value <> "" _
                        And hhistory.Item(1, x).Value > THECURRENTHIHPGUY Then

                            '........capture the hppercentage of new person
                            shooter = Hometeam.Item(1, x).Value
                            twopercentage = CInt(hhistory.Item(0, x).Value)

                            If Hometeam.Item(0, x).Value = "F" And Hometeam.Item(3, x).Value = "PG" _
                                Or Hometeam.Item(0, x).Value = "C" And (Hometeam.Item(3, x).Value = "PG" Or Hometeam.Item(3, x).Value = "SG") _
                                Or Hometeam.Item(0, x).Value = "G" And (Hometeam.Item(3, x).Value = "PF" Or Hometeam.Item(3, x).Value = "C") Then

                                twopercentage = 20
                            End If

                            If Homestats.Item(0, x).Style.ForeColor = Color.Red _
                                Or Homestats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats.Item(10, x).Value) > CInt(Hometeam.Item(2, x).Value) Then
                                twopercentage = twopercentage - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If
                            ' Home running maximum, also raw.
                            THECURRENTHIHPGUY = hhistory.Item(1, x).Value

                            x = x + 1
                        Else
                            x = x + 1
                        End If
                    Loop
                    x = 0
                    THECURRENTHIHPGUY = 0

                End If
                '--------------------------------------------------------------------------------------------------------------------
                '.....X TEXT
                '--------------------------------------------------------------------------------------------------------------------
                If ballhandler = shooter Then
                    ' Same long-two texts as 35-37.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " dribbles it out... Foot on the line, " & shooter & " launches a long two..."

                        Case 2
                            pxp.Text = shooter & " has it just inside the arc, he'll jack up a long two..."

                        Case 3
                            pxp.Text = shooter & " will shoot a three-pointer--no--it's a long two..."

                    End Select

                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " dishes out to " & shooter & ", who shoots a long two with his foot on the line..."

                        Case 2
                            pxp.Text = ballhandler & " passes to " & shooter & ", who shoots an open two from just inside the arc..."
                            ' Only the second pass text makes the shooter the ballhandler.
                            ballhandler = shooter

                        Case 3
                            pxp.Text = ballhandler & " kicks the ball to " & shooter & ", who pulls up JUST inside the three-point line with a jumper..."

                    End Select
                End If
                ' normal_setup for the jumper.
                time = time - normal_setup '..............................dropping time since a pass was made

                Dim y As Integer = 0

                y = 0
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_setup
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_setup
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                clockadjust()


                '--------------------------------------------------------------------------------------------------------------------
                '.....X  MAKES A SHOT
                '--------------------------------------------------------------------------------------------------------------------
                If Diceroll2 <= twopercentage + levelshotmodifier + 10 Then
                    ' Same twopercentage + levelshotmodifier + 10 rule as the other long two.
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the long jumper..."

                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " from just inside the arc..."

                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the long two..."

                    End Select
                    FGmade = 1 'successful shot attempts
                    FGAresult = 1 'shot attempts
                    ' Two points, no three-point counters.
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub

                Else '...missing the long two
                    ' Miss: field-goal attempt only, then checkrebound.
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
                Exit Sub


                '-------------------------------------------------------------------------------------------------------------------
                '.....BLOCK ATTEMPT
                '--------------------------------------------------------------------------------------------------------------------
            Case 42 To 44
                '--------------------------------------------------------------------------------------------------------------------
                '.....X PLAY TIMEFRAMES
                '--------------------------------------------------------------------------------------------------------------------
                time = time - normal_setup '..............................dropping time since a pass was made

                ' Block attempt: no shooter is chosen in this method; the play only charges
                ' normal_setup before the hand-off.
                Dim y As Integer = 0

                y = 0
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_setup
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_setup
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                clockadjust()
                ' FCSBid tells FCSB3 which outcome to resolve; "block" is also the tag for 81-83
                ' and 93-98.
                FCSBid = "block"
                ' This method returns right after FCSB3, so none of the result fields set by the
                ' jump-shot paths are touched here.
                FCSB3()
                Exit Sub

                '--------------------------------------------------------------------------------------------------------------
                '                          UNCONTESTED THREE BY THE BEST THREE-POINT SHOOTER
                '--------------------------------------------------------------------------------------------------------------
            Case 45 To 50
                '--------------------------------------------------------------------------------------------------------------------
                '.....SHOOTER SEARCH
                '--------------------------------------------------------------------------------------------------------------------
                Dim THECURRENTHIGHTHREE As Decimal = 0
                Dim INITIALCURRENTHIGHTHREE As Decimal = 0

                ' Uncontested three by the on-court player with the best history column 1.
                If vballboard.Visible = True Then

                    x = 0
                    shooter = ""
                    ' Rows are compared by their raw column 1, but the running maximum stores the
                    ' adjusted threepercentge. Example: row 0 has raw 40 and red minutes, which
                    ' halves it to 20. Row 3 with raw 25 then beats 20 and becomes the shooter at
                    ' 25, although 40 was the higher raw value.
                    Do Until x >= 12
                        If Visitorteam.Item(3, x).Value <> "" _
                        And vhistory.Item(1, x).Value > THECURRENTHIGHTHREE Then

                            '........this block is to find the shootingpercentage of a new potential shooter
                            shooter = Visitorteam.Item(1, x).Value
                            ' CInt rounds the history value before the adjustments.
                            threepercentge = CInt(vhistory.Item(1, x).Value)

                            ' Same slot-mismatch rule: listed F at PG, C at PG or SG, G at PF or C
                            ' are set to 20.
                            If Visitorteam.Item(0, x).Value = "F" And Visitorteam.Item(3, x).Value = "PG" _
                            Or Visitorteam.Item(0, x).Value = "C" And (Visitorteam.Item(3, x).Value = "PG" Or Visitorteam.Item(3, x).Value = "SG") _
                            Or Visitorteam.Item(0, x).Value = "G" And (Visitorteam.Item(3, x).Value = "PF" Or Visitorteam.Item(3, x).Value = "C") Then

                                threepercentge = 20
                            End If

                            ' The halving or -10 drop here also lowers the bar the next rows must
                            ' beat.
                            If Visitorstats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Visitorstats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Item(10, x).Value) > CInt(Visitorteam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If
                            THECURRENTHIGHTHREE = threepercentge
                        End If

                        ' x advances on every pass, so all 12 rows are checked.
                        x = x + 1
                    Loop
                    x = 0
                    ' If no row beats the starting 0, shooter stays empty and threepercentge keeps
                    ' its previous value.
                    THECURRENTHIGHTHREE = 0


                Else '......home team is shooting
                    x = 0
                    shooter = ""

                    ' Home copy of the same selection, with the same raw-versus-adjusted
                    ' comparison.
                    Do Until x >= 12
                        If Hometeam.Item(3, x).Value <> "" _
                        And hhistory.Item(1, x).Value > THECURRENTHIGHTHREE Then

                            '........capture the hppercentage of new person
                            shooter = Hometeam.Item(1, x).Value
                            threepercentge = CInt(hhistory.Item(1, x).Value)

                            If Hometeam.Item(0, x).Value = "F" And Hometeam.Item(3, x).Value = "PG" _
                                Or Hometeam.Item(0, x).Value = "C" And (Hometeam.Item(3, x).Value = "PG" Or Hometeam.Item(3, x).Value = "SG") _
                                Or Hometeam.Item(0, x).Value = "G" And (Hometeam.Item(3, x).Value = "PF" Or Hometeam.Item(3, x).Value = "C") Then

                                threepercentge = 20
                            End If

                            If Homestats.Item(0, x).Style.ForeColor = Color.Red _
                                Or Homestats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Item(10, x).Value) > CInt(Hometeam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If
                            ' Home running maximum, holding the adjusted value.
                            THECURRENTHIGHTHREE = threepercentge
                        End If
                        x = x + 1
                    Loop
                    x = 0
                    THECURRENTHIGHTHREE = 0

                End If
                '--------------------------------------------------------------------------------------------------------------------
                '.....X TEXT
                '--------------------------------------------------------------------------------------------------------------------
                If ballhandler = shooter Then
                    ' Uncontested texts; the third describes splitting two defenders, though no
                    ' defender is chosen.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " dribbles, then fires a wide-open three-pointer..."

                        Case 2
                            pxp.Text = shooter & " finds space and jacks up an open three..."

                        Case 3
                            pxp.Text = shooter & " splits a pair of defenders and puts up an open three ball..."

                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " kicks it to " & shooter & ", who shoots an open three..."

                        Case 2
                            pxp.Text = ballhandler & " passes to " & shooter & ", who's wide open for three..."
                            ' Only the second pass text makes the shooter the ballhandler.
                            ballhandler = shooter

                        Case 3
                            pxp.Text = ballhandler & " moves the ball to " & shooter & ", who launches an uncontested three..."

                    End Select
                End If
                ' normal_setup for the uncontested look.
                time = time - normal_setup '..............................dropping time since a pass was made

                Dim y As Integer = 0

                y = 0
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_setup
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_setup
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                clockadjust()


                '--------------------------------------------------------------------------------------------------------------------
                '.....X  MAKES A SHOT
                '--------------------------------------------------------------------------------------------------------------------
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    ' +10 open threshold with no defender term.
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! An easy three points for " & shooter & "!..."

                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " buries the open three!..."

                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the three!..."

                    End Select
                    FGmade = 1 'successful shot attempts
                    FGAresult = 1 'shot attempts
                    THREEPA = 1
                    THREEPM = 1
                    ' Three points, with both three-point counters set for the caller.
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub

                Else '...missing three pointers

                    ' Miss: one field-goal and one three-point attempt, then checkrebound.
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
                Exit Sub

                '--------------------------------------------------------------------------------------------------------------
                '                          CONTESTED THREE BY THE BEST THREE-POINT SHOOTER
                '--------------------------------------------------------------------------------------------------------------
            Case 51 To 59
                '--------------------------------------------------------------------------------------------------------------------
                '.....SHOOTER SEARCH
                '--------------------------------------------------------------------------------------------------------------------
                Dim THECURRENTHIGHTHREE As Decimal = 0
                ' Contested three by the best history column 1 shooter, followed by a defender
                ' pick.
                If vballboard.Visible = True Then

                    x = 0
                    shooter = ""
                    ' Same selection as 45-50: compared on raw column 1, with the running maximum
                    ' holding the adjusted percentage.
                    Do Until x >= 12
                        If Visitorteam.Item(3, x).Value <> "" _
                        And vhistory.Item(1, x).Value > THECURRENTHIGHTHREE Then

                            '........this block is to find the shootingpercentage of a new potential shooter
                            shooter = Visitorteam.Item(1, x).Value
                            threepercentge = CInt(vhistory.Item(1, x).Value)

                            If Visitorteam.Item(0, x).Value = "F" And Visitorteam.Item(3, x).Value = "PG" _
                            Or Visitorteam.Item(0, x).Value = "C" And (Visitorteam.Item(3, x).Value = "PG" Or Visitorteam.Item(3, x).Value = "SG") _
                            Or Visitorteam.Item(0, x).Value = "G" And (Visitorteam.Item(3, x).Value = "PF" Or Visitorteam.Item(3, x).Value = "C") Then

                                threepercentge = 20
                            End If

                            If Visitorstats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Visitorstats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Item(10, x).Value) > CInt(Visitorteam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If
                            ' The stored maximum is the adjusted threepercentge.
                            THECURRENTHIGHTHREE = threepercentge
                        Else
                        End If

                        x = x + 1
                    Loop
                    ' x must be reset here because the search left it at 12, and the defender loop
                    ' below starts from it.
                    x = 0
                    THECURRENTHIGHTHREE = 0

                    ' Cleared so the defender loop runs until it finds a name.
                    defender = ""
                    Do Until defender <> ""

                        ' Only three bands: 51-53 PG, 54-56 SG, 57-59 SF. No PF or C defends in
                        ' this case.
                        If Hometeam.Item(3, x).Value = "PG" And Diceroll < 54 _
                        Or Hometeam.Item(3, x).Value = "SG" And Diceroll > 53 And Diceroll < 57 _
                        Or Hometeam.Item(3, x).Value = "SF" And Diceroll > 56 Then

                            defender = Hometeam.Item(1, x).Value
                            ' Dpercentage from hhistory column 6.
                            Dpercentage = hhistory.Item(6, x).Value
                        Else
                            x = x + 1
                        End If
                    Loop

                Else '......home team is shooting
                    ' Home branch: the running maximum starts at 0 for the search.
                    THECURRENTHIGHTHREE = 0

                    x = 0
                    shooter = ""
                    Do Until x >= 12
                        If Hometeam.Item(3, x).Value <> "" _
                        And hhistory.Item(1, x).Value > THECURRENTHIGHTHREE Then

                            '........capture the hppercentage of new person
                            shooter = Hometeam.Item(1, x).Value
                            threepercentge = CInt(hhistory.Item(1, x).Value)


                            If Hometeam.Item(0, x).Value = "F" And Hometeam.Item(3, x).Value = "PG" _
                            Or Hometeam.Item(0, x).Value = "C" And (Hometeam.Item(3, x).Value = "PG" Or Hometeam.Item(3, x).Value = "SG") _
                            Or Hometeam.Item(0, x).Value = "G" And (Hometeam.Item(3, x).Value = "PF" Or Hometeam.Item(3, x).Value = "C") Then

                                threepercentge = 20
                            End If

                            If Homestats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Homestats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Item(10, x).Value) > CInt(Hometeam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If
                            THECURRENTHIGHTHREE = threepercentge
                        Else
                        End If

                        x = x + 1
                    Loop
                    x = 0
                    THECURRENTHIGHTHREE = 0

                    ' x was reset to 0 at the end of the search above.
                    defender = ""
                    Do Until defender <> ""
                        ' The same three bands, applied to the visitor lineup.
                        If Visitorteam.Item(3, x).Value = "PG" And Diceroll < 54 _
                        Or Visitorteam.Item(3, x).Value = "SG" And Diceroll > 53 And Diceroll < 57 _
                        Or Visitorteam.Item(3, x).Value = "SF" And Diceroll > 56 Then

                            defender = Visitorteam.Item(1, x).Value
                            ' Dpercentage from vhistory column 6.
                            Dpercentage = vhistory.Item(6, x).Value
                        Else
                            x = x + 1
                        End If

                    Loop

                End If
                '--------------------------------------------------------------------------------------------------------------------
                '.....X TEXT
                '--------------------------------------------------------------------------------------------------------------------
                If ballhandler = shooter Then
                    ' Contested texts naming the defender.
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " goes outside and jacks a three over " & defender & "..."

                        Case 2
                            pxp.Text = shooter & " goes one-on-one against " & defender & ", now he fires a three..."

                        Case 3
                            pxp.Text = shooter & " dribbles along the perimeter, then puts a three-pointer up on " & defender & "..."
                    End Select

                Else
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " passes to " & shooter & ", who fires a three-pointer over " & defender & "..."

                        Case 2
                            pxp.Text = ballhandler & " feeds " & shooter & ", who lets a three-pointer go over " & defender & "..."
                            ballhandler = shooter

                        Case 3
                            pxp.Text = ballhandler & " dishes to " & shooter & ", guarded by " & defender & "... now " & shooter & " launches a three..."
                    End Select

                End If
                ' normal_setup for the contested look.
                time = time - normal_setup '..............................dropping time since a pass was made

                Dim y As Integer = 0

                y = 0
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_setup
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_setup
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                clockadjust()


                '--------------------------------------------------------------------------------------------------------------------
                '.....X  MAKES A SHOT
                '--------------------------------------------------------------------------------------------------------------------
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then
                    ' Contested formula with Dpercentage subtracted. Example: 42 + 0 + 0 - 12 =
                    ' 30.
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the three-pointer!..."

                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " strikes from beyond the arc!..."

                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits from downtown!..."

                    End Select
                    THREEPA = 1
                    THREEPM = 1
                    FGmade = 1 'successful shot attempts
                    FGAresult = 1 'shot attempts
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub

                Else '...missing three pointers
                    ' Miss: attempts only, then checkrebound.
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
                ' Returns without touching possessionflip.
                Exit Sub

                '--------------------------------------------------------------------------------------------------------------
                '                          UNCONTESTED THREE THAT FALLS
                '--------------------------------------------------------------------------------------------------------------
            Case 60 To 61
                '--------------------------------------------------------------------------------------------------------------------
                '.....SHOOTER SEARCH
                '--------------------------------------------------------------------------------------------------------------------
                Dim THECURRENTHIGHTHREE As Decimal = 0
                Dim INITIALCURRENTHIGHTHREE As Decimal = 0
                ' Uncontested three that falls, using the same +10 threshold as 45-50.
                If vballboard.Visible = True Then

                    x = 0
                    shooter = ""
                    Do Until x >= 12
                        ' "Falls" cases use the same best-shooter search as 45-50.
                        If Visitorteam.Item(3, x).Value <> "" _
                        And vhistory.Item(1, x).Value > THECURRENTHIGHTHREE Then

                            '........this block is to find the shootingpercentage of a new potential shooter
                            shooter = Visitorteam.Item(1, x).Value
                            threepercentge = CInt(vhistory.Item(1, x).Value)

                            If Visitorteam.Item(0, x).Value = "F" And Visitorteam.Item(3, x).Value = "PG" _
                            Or Visitorteam.Item(0, x).Value = "C" And (Visitorteam.Item(3, x).Value = "PG" Or Visitorteam.Item(3, x).Value = "SG") _
                            Or Visitorteam.Item(0, x).Value = "G" And (Visitorteam.Item(3, x).Value = "PF" Or Visitorteam.Item(3, x).Value = "C") Then

                                threepercentge = 20
                            End If

                            If Visitorstats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Visitorstats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Item(10, x).Value) > CInt(Visitorteam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If
                            ' The maximum again holds the adjusted percentage, not the raw column.
                            THECURRENTHIGHTHREE = threepercentge
                        Else
                        End If

                        x = x + 1
                    Loop
                    x = 0
                    THECURRENTHIGHTHREE = 0

                Else '......home team is shooting
                    x = 0
                    shooter = ""
                    Do Until x >= 12
                        ' Home copy of the best-shooter selection.
                        If Hometeam.Item(3, x).Value <> "" _
                        And hhistory.Item(1, x).Value > THECURRENTHIGHTHREE Then

                            '........capture the hppercentage of new person
                            shooter = Hometeam.Item(1, x).Value
                            threepercentge = CInt(hhistory.Item(1, x).Value)


                            If Hometeam.Item(0, x).Value = "F" And Hometeam.Item(3, x).Value = "PG" _
                            Or Hometeam.Item(0, x).Value = "C" And (Hometeam.Item(3, x).Value = "PG" Or Hometeam.Item(3, x).Value = "SG") _
                            Or Hometeam.Item(0, x).Value = "G" And (Hometeam.Item(3, x).Value = "PF" Or Hometeam.Item(3, x).Value = "C") Then

                                threepercentge = 20
                            End If

                            If Homestats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Homestats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Item(10, x).Value) > CInt(Hometeam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If
                            ' Home maximum, adjusted value.
                            THECURRENTHIGHTHREE = threepercentge
                        Else
                        End If

                        x = x + 1
                    Loop
                    x = 0
                    THECURRENTHIGHTHREE = 0

                End If
                '--------------------------------------------------------------------------------------------------------------------
                '.....X TEXT
                '--------------------------------------------------------------------------------------------------------------------
                If ballhandler = shooter Then
                    ' Same uncontested texts as 45-50.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " dribbles, then fires a wide-open three-pointer..."

                        Case 2
                            pxp.Text = shooter & " finds space and jacks up an open three..."

                        Case 3
                            pxp.Text = shooter & " splits a pair of defenders and puts up an open three ball..."

                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " kicks it to " & shooter & ", who shoots an open three..."

                        Case 2
                            pxp.Text = ballhandler & " passes to " & shooter & ", who's wide open for three..."
                            ballhandler = shooter

                        Case 3
                            pxp.Text = ballhandler & " moves the ball to " & shooter & ", who launches an uncontested three..."

                    End Select
                End If
                ' normal_setup for the setup.
                time = time - normal_setup '..............................dropping time since a pass was made

                Dim y As Integer = 0

                y = 0
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_setup
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_setup
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                clockadjust()


                '--------------------------------------------------------------------------------------------------------------------
                '.....X  MAKES A SHOT
                '--------------------------------------------------------------------------------------------------------------------
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    ' +10 open threshold; only the rolls differ from 45-50, not the odds.
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! An easy three points for " & shooter & "!..."

                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " buries the open three!..."

                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the three!..."

                    End Select
                    FGmade = 1 'successful shot attempts
                    FGAresult = 1 'shot attempts
                    THREEPA = 1
                    THREEPM = 1 '....recording the three pointer
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub

                Else '...missing three pointers

                    FGAresult = 1 'shot attempt
                    THREEPA = 1 '....recording THREE POINT attempt
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
                ' Returns after either branch; only a make sets possessionflip.
                Exit Sub

                '--------------------------------------------------------------------------------------------------------------
                '                          OPEN THREE BY THE PG THAT FALLS
                '--------------------------------------------------------------------------------------------------------------
            Case 62
                '--------------------------------------------------------------------------------------------------------------------
                '.....SHOOTER SEARCH
                '--------------------------------------------------------------------------------------------------------------------
                If vballboard.Visible = True Then

                    ' Open PG three that falls: the same search, C/F override and +10 threshold as
                    ' 64-67.
                    x = 0
                    shooter = ""
                    ' Stops at the first row in the PG slot; a lineup without one runs past the
                    ' grid.
                    Do Until shooter <> ""
                        If Visitorteam.Item(3, x).Value = "PG" _
                        Then

                            '........capture the hppercentage of new person
                            shooter = Visitorteam.Item(1, x).Value
                            threepercentge = CInt(vhistory.Item(1, x).Value)

                            ' A listed C or F in the PG slot is set to 20.
                            If Visitorteam.Item(0, x).Value = "C" Or Visitorteam.Item(0, x).Value = "F" Then
                                threepercentge = 20
                            End If

                            If Visitorstats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Visitorstats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Item(10, x).Value) > CInt(Visitorteam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If

                        Else
                            x = x + 1
                        End If
                    Loop
                    x = 0

                Else '......home team is shooting
                    x = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Hometeam.Item(3, x).Value = "PG" _
                            Then

                            '........capture the hppercentage of new person
                            shooter = Hometeam.Item(1, x).Value
                            threepercentge = CInt(hhistory.Item(1, x).Value)

                            ' Home PG override.
                            If Hometeam.Item(0, x).Value = "C" Or Hometeam.Item(0, x).Value = "F" Then
                                threepercentge = 20
                            End If

                            If Homestats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Homestats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Item(10, x).Value) > CInt(Hometeam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If

                        Else
                            x = x + 1
                        End If
                    Loop
                    x = 0

                End If
                '--------------------------------------------------------------------------------------------------------------------
                '.....X TEXT
                '--------------------------------------------------------------------------------------------------------------------
                If ballhandler = shooter Then
                    ' Open-look texts; defender stays empty.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " dribbles, looks, then fires a wide-open three..."

                        Case 2
                            pxp.Text = shooter & " takes the ball outside and jacks up an open three..."

                        Case 3
                            pxp.Text = shooter & " dribbles, has space, now pops a wide-open three pointer..."
                    End Select

                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " dishes out to " & shooter & ", for a wide-open three pointer..."

                        Case 2
                            pxp.Text = ballhandler & " passes out to " & shooter & ", who pauses, finds space, now launches an open three..."
                            ballhandler = shooter

                        Case 3
                            pxp.Text = ballhandler & " moves the ball to " & shooter & ", who pops a wide-open three-pointer..."

                    End Select
                End If
                ' normal_setup for the open look.
                time = time - normal_setup '..............................dropping time since a pass was made

                Dim y As Integer = 0

                y = 0
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_setup
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_setup
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                clockadjust()


                '--------------------------------------------------------------------------------------------------------------------
                '.....X  MAKES A SHOT
                '--------------------------------------------------------------------------------------------------------------------
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    ' +10 open threshold.
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "!..."

                        Case 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the open three!..."

                        Case 3
                            shotresolutionpxp = "SWISH! " & shooter & " nails the open three!..." : SoundIs = "swish"

                    End Select
                    ' Make fields for the caller: 3 points, possessionflip and clearballhandler.
                    FGmade = 1 'successful shot attempts
                    FGAresult = 1 'shot attempts
                    THREEPA = 1
                    THREEPM = 1 '....recording the three pointer
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub

                Else '...missing three pointers

                    ' Miss: attempts, then checkrebound.
                    FGAresult = 1 'shot attempt
                    THREEPA = 1 '....recording THREE POINT attempt
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
                Exit Sub

                '--------------------------------------------------------------------------------------------------------------
                '                          OPEN THREE BY THE SG THAT FALLS
                '--------------------------------------------------------------------------------------------------------------
            Case 63
                '--------------------------------------------------------------------------------------------------------------------
                '.....SHOOTER SEARCH
                '--------------------------------------------------------------------------------------------------------------------
                If vballboard.Visible = True Then

                    ' Open SG three that falls: the same search and threshold as 13-15.
                    x = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Visitorteam.Item(3, x).Value = "SG" _
                        Then

                            '........capture the hppercentage of new person
                            shooter = Visitorteam.Item(1, x).Value
                            threepercentge = CInt(vhistory.Item(1, x).Value)

                            ' Only a listed C is forced to 20 in the SG slot.
                            If Visitorteam.Item(0, x).Value = "C" Then
                                threepercentge = 20
                            End If

                            If Visitorstats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Visitorstats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Item(10, x).Value) > CInt(Visitorteam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If

                        Else
                            x = x + 1
                        End If
                    Loop
                    x = 0

                Else '......home team is shooting
                    x = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Hometeam.Item(3, x).Value = "SG" _
                            Then

                            '........capture the hppercentage of new person
                            shooter = Hometeam.Item(1, x).Value
                            threepercentge = CInt(hhistory.Item(1, x).Value)

                            ' Home SG: the same C-only override.
                            If Hometeam.Item(0, x).Value = "C" Then
                                threepercentge = 20
                            End If

                            If Homestats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Homestats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Item(10, x).Value) > CInt(Hometeam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If

                        Else
                            x = x + 1
                        End If
                    Loop
                    x = 0

                End If
                '--------------------------------------------------------------------------------------------------------------------
                '.....X TEXT
                '--------------------------------------------------------------------------------------------------------------------
                If ballhandler = shooter Then
                    ' Open-look texts shared with the PG open cases.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " dribbles, looks, then fires a wide-open three..."

                        Case 2
                            pxp.Text = shooter & " takes the ball outside and jacks up an open three..."

                        Case 3
                            pxp.Text = shooter & " dribbles, has space, now pops a wide-open three pointer..."
                    End Select

                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " dishes out to " & shooter & ", for a wide-open three pointer..."

                        Case 2
                            pxp.Text = ballhandler & " passes out to " & shooter & ", who pauses, finds space, now launches an open three..."
                            ballhandler = shooter

                        Case 3
                            pxp.Text = ballhandler & " moves the ball to " & shooter & ", who pops a wide-open three-pointer..."

                    End Select
                End If
                ' normal_setup.
                time = time - normal_setup '..............................dropping time since a pass was made

                Dim y As Integer = 0

                y = 0
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_setup
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_setup
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                clockadjust()


                '--------------------------------------------------------------------------------------------------------------------
                '.....X  MAKES A SHOT
                '--------------------------------------------------------------------------------------------------------------------
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    ' +10 open threshold.
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "!..."

                        Case 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the open three!..."

                        Case 3
                            shotresolutionpxp = "SWISH! " & shooter & " nails the open three!..." : SoundIs = "swish"

                    End Select
                    ' Three points with possessionflip, for the caller to apply.
                    FGmade = 1 'successful shot attempts
                    FGAresult = 1 'shot attempts
                    THREEPA = 1
                    THREEPM = 1 '....recording the three pointer
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub

                Else '...missing three pointers

                    ' Miss: attempts only, then checkrebound.
                    FGAresult = 1 'shot attempt
                    THREEPA = 1 '....recording THREE POINT attempt
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
                Exit Sub
                '--------------------------------------------------------------------------------------------------------------
                '                          OPEN THREE BY THE PG
                '--------------------------------------------------------------------------------------------------------------
            Case 64 To 67
                '--------------------------------------------------------------------------------------------------------------------
                '.....SHOOTER SEARCH
                '--------------------------------------------------------------------------------------------------------------------
                If vballboard.Visible = True Then
                    ' Open PG three, also the target of the level-2 and higher shift to 65.
                    x = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Visitorteam.Item(3, x).Value = "PG" Then
                            shooter = Visitorteam.Item(1, x).Value
                            threepercentge = CInt(vhistory.Item(1, x).Value)
                            ' A listed C or F in the PG slot shoots at 20.
                            If Visitorteam.Item(0, x).Value = "C" Or Visitorteam.Item(0, x).Value = "F" Then
                                threepercentge = 20
                            End If

                            ' The halving and the -10 drop are exclusive; the halving is checked
                            ' first.
                            If Visitorstats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Visitorstats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Item(10, x).Value) > CInt(Visitorteam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If
                        Else
                            x = x + 1
                        End If
                    Loop
                    x = 0

                Else '......home team is shooting
                    x = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Hometeam.Item(3, x).Value = "PG" Then
                            shooter = Hometeam.Item(1, x).Value
                            threepercentge = CInt(hhistory.Item(1, x).Value)
                            ' Home PG override.
                            If Hometeam.Item(0, x).Value = "C" Or Hometeam.Item(0, x).Value = "F" Then
                                threepercentge = 20
                            End If

                            If Homestats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Homestats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Item(10, x).Value) > CInt(Hometeam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If
                        Else
                            x = x + 1
                        End If
                    Loop
                    x = 0

                End If
                '--------------------------------------------------------------------------------------------------------------------
                '.....X TEXT
                '--------------------------------------------------------------------------------------------------------------------
                If ballhandler = shooter Then
                    ' Open-look texts; the second pass variant moves the ball.
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " dribbles, looks, then fires a wide-open three..."

                        Case 2
                            pxp.Text = shooter & " takes the ball outside and jacks up an open three..."

                        Case 3
                            pxp.Text = shooter & " dribbles, has space, now pops a wide-open three pointer..."
                    End Select

                Else
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " dishes out to " & shooter & ", for a wide-open three pointer..."

                        Case 2
                            pxp.Text = ballhandler & " passes out to " & shooter & ", who pauses, finds space, now launches an open three..."
                            ballhandler = shooter

                        Case 3
                            pxp.Text = ballhandler & " moves the ball to " & shooter & ", who pops a wide-open three-pointer..."
                    End Select

                End If
                ' normal_setup.
                time = time - normal_setup '..............................dropping time since a pass was made

                Dim y As Integer = 0

                y = 0
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_setup
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_setup
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                clockadjust()


                '--------------------------------------------------------------------------------------------------------------------
                '.....X  MAKES A SHOT
                '--------------------------------------------------------------------------------------------------------------------
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    ' Open threshold example: 36 + 20 + 5 + 10 = 71 with level 3 or above and a
                    ' press3modifer of 5.
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "!..."

                        Case 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the open three!..."

                        Case 3
                            shotresolutionpxp = "SWISH! " & shooter & " nails the open three!..." : SoundIs = "swish"

                    End Select
                    ' Make fields for the caller.
                    FGmade = 1 'successful shot attempts
                    FGAresult = 1 'shot attempts
                    THREEPA = 1
                    THREEPM = 1 '....recording the three pointer
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub

                Else '...missing three pointers

                    ' Miss: attempts, then checkrebound.
                    FGAresult = 1 'shot attempt
                    THREEPA = 1 '....recording THREE POINT attempt
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
                Exit Sub

                '--------------------------------------------------------------------------------------------------------------
                '                         SHOT FORCE TURNOVER -- NOT A STEAL ALLOWED
                '--------------------------------------------------------------------------------------------------------------
            Case 68 To 74

                ' Forced turnover: charges normal_turnover rather than normal_setup, then hands
                ' off to FCSB3 with FCSBid "steal".
                time = time - normal_turnover
                Dim y As Integer = 0

                y = 0
                ' Adds normal_turnover to every on-court row of both teams.
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_turnover
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_turnover
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                ' clockadjust runs before FCSB3.
                clockadjust()

                ' "steal" is the tag for this forced turnover; the steal attempt below uses
                ' "steali".
                FCSBid = "steal"
                FCSB3()
                Exit Sub
                '--------------------------------------------------------------------------------------------------------------
                '                          STEAL ATTEMPT
                '--------------------------------------------------------------------------------------------------------------
            Case 75 To 78
                ' Steal attempt: charges normal_setup, then FCSB3 with FCSBid "steali" (the two
                ' calls share one line below).
                time = time - normal_setup '..............................dropping time for the pass

                Dim y As Integer = 0

                y = 0
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_setup
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_setup
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                ' clockadjust before the hand-off.
                clockadjust()
                ' Unlike 68-74, this roll charges setup time, not turnover time, before FCSB3.
                FCSBid = "steali" : FCSB3()

                Exit Sub

                '--------------------------------------------------------------------------------------------------------------
                '                          OUT OF BOUNDS TURNOVER
                '--------------------------------------------------------------------------------------------------------------
            Case 79 To 80
                ' Out-of-bounds turnover resolved entirely here: whistle, text, the ballhandler's
                ' turnover, possession swap, clock and a full reset.
                SoundIs = "whistle"
                play_sound()
                ' Dice.Next(1, 9) gives 1 to 8. The 0 To 1 and 8 To 9 arms therefore get one value
                ' each (1 and 8) and the three middle arms two each: odds of 1/8, 2/8, 2/8, 2/8
                ' and 1/8.
                pxprandom = Dice.Next(1, 9)

                Select Case pxprandom
                    Case 0 To 1
                        pxp.Text = ballhandler & " steps on the line! Out of bounds! That's a turnover!"

                    Case 2 To 3
                        pxp.Text = ballhandler & " tries to get the ball outside, but throws it away! Out of bounds! That's a turnover!"

                    Case 4 To 5
                        pxp.Text = ballhandler & " loses his handle on the ball... Out of bounds! That's a turnover!"

                    Case 6 To 7
                        pxp.Text = ballhandler & " tries to kick the ball outside, but loses the ball out of bounds! That's a turnover!"

                    Case 8 To 9
                        pxp.Text = ballhandler & " lobs the ball out, but it's over everyone! Out of bounds! That's a turnover!"

                End Select
                ' Refreshed immediately so the text is drawn before the rest of the path runs.
                pxp.Refresh()
                ' Both substitution controls become visible after this turnover.
                vsubnow.Visible = True
                hsubnow.Visible = True
                '..........now let's charge the turnover to the ballhandler



                If vballboard.Visible = True Then
                    ' The turnover is charged to the team in possession before the boards are
                    ' swapped.
                    x = 0
                    shooter = ""

                    ' shooter serves as the loop's stop flag: it is set to "turnover" once the
                    ' ballhandler's row is charged, then cleared. The loop is unbounded, so
                    ' ballhandler must name a visitor row; an empty ballhandler stops only at a
                    ' row whose name is empty.
                    Do Until shooter <> ""
                        If Visitorteam.Item(1, x).Value = ballhandler Then
                            vTO(x) = vTO(x) + 1
                            ' Turnovers are kept in stats column 8.
                            Visitorstats.Item(8, x).Value = vTO(x)
                            Visitorstats.Refresh()
                            shooter = "turnover"

                        Else
                            x = x + 1
                        End If
                    Loop
                    x = 0
                    shooter = ""

                    ' Possession passes to the home side.
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    ' Home copy of the turnover charge.
                    x = 0
                    shooter = ""

                    ' Same stop-flag use of shooter, over Hometeam.
                    Do Until shooter <> ""
                        If Hometeam.Item(1, x).Value = ballhandler Then
                            hTO(x) = hTO(x) + 1
                            Homestats.Item(8, x).Value = hTO(x)
                            Homestats.Refresh()
                            shooter = "turnover"

                        Else
                            x = x + 1
                        End If
                    Loop
                    x = 0
                    shooter = ""

                    ' Possession passes to the visitors.
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If

                ' normal_turnover is deducted after the text and the turnover are recorded, the
                ' same amount as 68-74.
                time = time - normal_turnover

                Dim y As Integer = 0

                y = 0
                ' Adds normal_turnover to every on-court row of both teams.
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_turnover
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_turnover
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                ' clockadjust after the turnover charge.
                clockadjust()

                ' Full reset as in the dunk paths, so no shot result is left pending after the
                ' turnover.
                ballhandler = "" '....resetting the ballhandler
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
                Exit Sub

                '---------------------------------------------------------------------------------------------------------------------------------
                '.....BLOCK SETUP AND GOT A BLOCK
                '--------------------------------------------------------------------------------------------------------------------------
            Case 81 To 83

                '-------------------------------------------------------------------------------------------------------------------
                'adding appropriate time to each player's currenttime until the next sub 
                '-------------------------------------------------------------------------------------------------------------------
                time = time - normal_setup '..............................dropping time since a pass was made 

                ' Block setup: charges normal_setup, then the same "block" hand-off as 42-44 and
                ' 93-98.
                Dim y As Integer = 0

                y = 0
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_setup
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_setup
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                ' clockadjust before the hand-off.
                clockadjust()
                ' The tag that reaches FCSB3 for rolls 81-83, including rolls of 82 moved here by
                ' the low-level shift.
                FCSBid = "block"
                FCSB3()
                Exit Sub
                '-------------------------------------------------------------------------------------------------------------------------------------------------------------------
                '................A CLEAN AND CLEAR THREE-POINT SHOT WITH OR WITHOUT FOUL
                '-------------------------------------------------------------------------------------------------------------------------------------------------------------------
            Case 84 To 89

                ' Clean three with or without a foul: normal_setup, then FCSB3 with FCSBid
                ' "fouli".
                time = time - normal_setup
                Dim y As Integer = 0

                y = 0
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_setup
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_setup
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                ' clockadjust before the hand-off.
                clockadjust()

                ' "fouli" is a different tag from the "foul" used for rolls of 99 and up.
                FCSBid = "fouli"
                FCSB3()
                Exit Sub
                '--------------------------------------------------------------------------------------------------------------
                '                          OPEN THREE BY THE PG
                '--------------------------------------------------------------------------------------------------------------
            Case 90 To 92
                '--------------------------------------------------------------------------------------------------------------------
                '.....SHOOTER SEARCH
                '--------------------------------------------------------------------------------------------------------------------
                If vballboard.Visible = True Then
                    ' Open PG three, identical to 64-67, and also the target of the low-level
                    ' shift away from 90-92.
                    x = 0
                    shooter = ""

                    ' Stops at the first PG slot; a PG is required.
                    Do Until shooter <> ""
                        If Visitorteam.Item(3, x).Value = "PG" Then
                            shooter = Visitorteam.Item(1, x).Value
                            threepercentge = CInt(vhistory.Item(1, x).Value)

                            ' A listed C or F in the PG slot shoots at 20.
                            If Visitorteam.Item(0, x).Value = "C" Or Visitorteam.Item(0, x).Value = "F" Then
                                threepercentge = 20
                            End If

                            ' Halving for red minutes or aqua points; otherwise -10 for points
                            ' over column 2.
                            If Visitorstats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Visitorstats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Item(10, x).Value) > CInt(Visitorteam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If

                        Else
                            x = x + 1
                        End If

                    Loop
                    x = 0

                Else '......home team is shooting
                    x = 0
                    shooter = ""

                    Do Until shooter <> ""
                        ' Home PG search.
                        If Hometeam.Item(3, x).Value = "PG" Then
                            shooter = Hometeam.Item(1, x).Value
                            threepercentge = CInt(hhistory.Item(1, x).Value)
                            If Hometeam.Item(0, x).Value = "C" Or Hometeam.Item(0, x).Value = "F" Then
                                threepercentge = 20
                            End If

                            If Homestats.Item(0, x).Style.ForeColor = Color.Red _
                            Or Homestats.Item(10, x).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Item(10, x).Value) > CInt(Hometeam.Item(2, x).Value) Then
                                threepercentge = threepercentge - 10  'sharp drop off in the percentages as soon as he scores over his ppm
                            End If

                        Else
                            x = x + 1
                        End If

                    Loop
                    x = 0

                End If
                '--------------------------------------------------------------------------------------------------------------------
                '.....X TEXT
                '--------------------------------------------------------------------------------------------------------------------
                If ballhandler = shooter Then
                    ' Open-look texts.
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " dribbles, looks, then fires a wide-open three..."

                        Case 2
                            pxp.Text = shooter & " takes the ball outside and jacks up an open three..."

                        Case 3
                            pxp.Text = shooter & " dribbles, has space, now pops a wide-open three pointer..."
                    End Select

                Else
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " dishes out to " & shooter & ", for a wide-open three pointer..."

                        Case 2
                            pxp.Text = ballhandler & " passes out to " & shooter & ", who pauses, finds space, now launches an open three..."
                            ' Only the second pass text sets ballhandler to the shooter.
                            ballhandler = shooter

                        Case 3
                            pxp.Text = ballhandler & " moves the ball to " & shooter & ", who pops a wide-open three-pointer..."
                    End Select

                End If
                ' normal_setup.
                time = time - normal_setup '..............................dropping time since a pass was made

                Dim y As Integer = 0

                y = 0
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_setup
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_setup
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                clockadjust()


                '--------------------------------------------------------------------------------------------------------------------
                '.....X  MAKES A SHOT
                '--------------------------------------------------------------------------------------------------------------------
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    ' +10 open threshold.
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "!..."

                        Case 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the open three!..."

                        Case 3
                            shotresolutionpxp = "SWISH! " & shooter & " nails the open three!..." : SoundIs = "swish"

                    End Select
                    ' Make fields for the caller.
                    FGmade = 1 'successful shot attempts
                    FGAresult = 1 'shot attempts
                    THREEPA = 1
                    THREEPM = 1
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub

                Else '...missing three pointers

                    ' Miss: attempts only, then checkrebound.
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True

                End If
                Exit Sub

                '--------------------------------------------------------------------------------------------------------------
                '                          GENERIC 3
                '--------------------------------------------------------------------------------------------------------------
            Case 93 To 98
                ' Generic three in 93-98: hands off with FCSBid "block", the same tag as 42-44 and
                ' 81-83, after charging normal_setup.
                time = time - normal_setup '..............................dropping time since a pass was made 
                Dim y As Integer = 0

                y = 0
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_setup
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_setup
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                clockadjust()
                ' Rolls of 97 moved here by the low-level shift end in this block hand-off.
                FCSBid = "block"
                FCSB3()
                Exit Sub
                '--------------------------------------------------------------------------------------------------------------
                '                          GENERIC 3
                '--------------------------------------------------------------------------------------------------------------
            Case 99 To 111
                ' Rolls of 99 and up hand off with FCSBid "foul". The reroll tops out at 110, so
                ' 111 is reached only if Diceroll already held it.
                time = time - normal_setup '..............................dropping time since a pass was made   
                Dim y As Integer = 0

                y = 0
                Do Until y = 12
                    If Visitorteam.Item(3, y).Value <> "" Then
                        vseconds(y) = vseconds(y) + normal_setup
                        vminutes(y) = Math.Ceiling(vseconds(y) / 60) '.....updating the minutes column
                        Visitorstats.Item(0, y).Value = vminutes(y)
                    End If
                    If Hometeam.Item(3, y).Value <> "" Then
                        hseconds(y) = hseconds(y) + normal_setup
                        hminutes(y) = Math.Ceiling(hseconds(y) / 60) '.....updating the minutes column
                        Homestats.Item(0, y).Value = hminutes(y)
                    End If
                    y = y + 1

                Loop
                ' clockadjust before the hand-off.
                clockadjust()
                FCSBid = "foul"
                ' No Exit Sub is needed because the method ends after End Select. A Diceroll that
                ' matches no case, such as 0 or anything above 111, leaves with no time charged
                ' and no result set.
                FCSB3()

        End Select
    End Sub


End Class
