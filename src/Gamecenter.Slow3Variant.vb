Imports System.Threading.Thread
Partial Public Class Gamecenter
    Inherits Form

    ''' <summary>
    ''' Resolves one late-clock three-point play for whichever side has the ball; a visible
    ''' vballboard means the visitors are on offense and the home tables supply the defender.
    ''' Diceroll picks the outcome band. A hot-hand reroll and a team-level filter may change it
    ''' first, and Diceroll2 is then compared with the shot chance. Shot bands only set the result
    ''' fields and then exit or call checkrebound, while the dunk bands and the out-of-bounds
    ''' turnover write the score, box score and possession change themselves.
    ''' </summary>
    Sub playcall_slow3variant()

        ' a is the shared row index for the scans below, and each scan resets it to 0 before
        ' starting.
        Dim a As Integer = 0
        ' shooter and defender start empty because the slot searches loop while they are empty. A
        ' name left over from a previous call would skip the search.
        shooter = ""
        ' Only the contested bands (1 to 12, 16 to 27 and 51 to 59) search for a defender. Every
        ' other band leaves defender empty, and none of their messages name one.
        defender = ""


        '''''calculate who has the ball from the variants table and give them an extra roll if they are hot with the ball 

        If vballboard.Visible Then
            ' maxfg is decimal so that the 6 and 4 thresholds below compare against fractional
            ' history values without rounding.
            Dim maxfg As Decimal = 0
            ' x walks the ball handler's team table from row 0. It stops on the first row whose
            ' column 1 matches, so if two rows share a name, the earlier row supplies maxfg.
            Dim x As Integer = 0
            ' If ballhandler is itself empty, team already equals it and the loop body never runs.
            ' maxfg then stays 0, so neither reroll tier can trigger for that call.
            Dim team As String = ""

            ' This loop has no other exit, so ballhandler must equal a column 1 name in the
            ' visitor table. maxfg ends as that player's history column 8 value.
            While team <> ballhandler
                ' Each pass reads the name and then the history value of the same row x, so the
                ' pair always belongs to one player.
                team = Visitorteam(1, x).Value
                ' maxfg is overwritten on every pass. The While test ends the loop right after the
                ' matching row's pass, so the value kept is that row's column 8.
                maxfg = vhistory(8, x).Value

                ' x advances only on a mismatch, so it still indexes the matching row when the
                ' While test ends the loop.
                If team <> ballhandler Then x = x + 1

            End While

            ' Only 68 to 83 qualify, which are the steal and out-of-bounds turnover bands. A ball
            ' handler with maxfg above 6 rerolls on bonus 1 to 5 of 10 (50%), and one above 4 on 1
            ' to 3 (30%). Exactly 6 falls in the lower tier. The reroll covers 1 to 110 and can
            ' land back in 68 to 83.
            If Diceroll > 67 And Diceroll < 84 Then

                ' bonus is drawn only when the roll lies in 68 to 83, so every other roll reaches
                ' the level filter without consuming this extra random number.
                Dim bonus As Integer = Dice.Next(1, 11)
                ' The tiers do not overlap, because the ElseIf runs only for values above 4 and up
                ' to 6. Example: maxfg 5.5 rerolls on a bonus of 1, 2 or 3, while maxfg 4 never
                ' rerolls.
                If maxfg > 6 Then
                    ' A bonus of 6 to 10 keeps the turnover roll. A player above 6 therefore keeps
                    ' half of these rolls before the reroll's own odds apply.
                    If bonus <= 5 Then
                        ' The reroll comes before the level filter, so the new value can still be
                        ' redirected by it.
                        Diceroll = Dice.Next(1, 111)
                    End If
                ElseIf maxfg > 4 Then
                    ' A bonus of 4 to 10 keeps the roll, so in this tier 70% of steal and
                    ' out-of-bounds rolls stand as drawn.
                    If bonus <= 3 Then
                        ' Dice.Next(1, 111) gives 1 to 110. Sixteen of those values fall back into
                        ' 68 to 83 (about 15%), and twelve land in the 99 to 111 foul band.
                        Diceroll = Dice.Next(1, 111)
                    End If
                End If
            End If


            ' d is one draw from 1 to 100 shared by every filter below, so each "d <= n" test is
            ' an n% chance and Case 0 To 9 can only see 1 to 9.
            Dim d As Integer = Dice.Next(1, 101)
            ' A vlevel outside -20 to 30 matches no case and leaves both levelshotmodifier and
            ' Diceroll as they were before this call.
            Select Case vlevel

                ' Select Case ranges are inclusive, so -3 is the mildest level that takes both the
                ' open-look loss and the contested-to-turnover redirect below.
                Case -20 To -3
                    ' The -30 is added in every shot formula after the redirect, including the
                    ' long twos. Example: an open SG three of 36 becomes 36 - 30 + 0 + 10 = 16
                    ' when press3modifer is 0.
                    levelshotmodifier = -30
                    ' VB And binds tighter than Or, so each pair of bounds groups as one range:
                    ' 13-15, 28-41, 45-50, 60-67 and 90-92. These are the bands where the shooter
                    ' gets an open look or a long two.
                    If Diceroll >= 13 And Diceroll <= 15 Or Diceroll >= 28 And Diceroll <= 41 Or Diceroll >= 45 And Diceroll <= 50 Or Diceroll >= 60 And Diceroll <= 67 Or Diceroll >= 90 And Diceroll <= 92 Then
                        ' Weak teams lose those looks to a contested band with a fixed defender
                        ' slot. 3, 6, 9 and 12 land in the 1 to 12 band and draw a PG, SG, SF and
                        ' PF defender; 18, 21, 24 and 27 do the same in the 16 to 27 band; 53, 56
                        ' and 59 draw PG, SG and SF in the 51 to 59 band. Each target gets 10% of
                        ' d except 3 (9%), 56 (5%) and 59 (6%).
                        Select Case d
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
                    ElseIf Diceroll >= 1 And Diceroll <= 27 Or Diceroll >= 51 And Diceroll <= 59 Then
                        ' The open-look test runs first, so 13 to 15 never reaches this branch
                        ' even though it lies inside 1 to 27. Only the contested rolls 1 to 12, 16
                        ' to 27 and 51 to 59 are turned into turnovers and blocks here.
                        Select Case d
                            Case 0 To 20
                                ' 82 falls in the 78 to 83 band, which is handled in place. The
                                ' ball handler is charged a turnover and possession swaps at once.
                                Diceroll = 82
                            Case 21 To 40
                                ' 69 falls in the 68 to 71 band, which hands the play to FCSB3 as
                                ' a steal and keeps 6 seconds back.
                                Diceroll = 69
                            Case 41 To 60
                                ' 97 falls in the 96 to 98 band, which hands the play to FCSB3 as
                                ' a block.
                                Diceroll = 97
                            ' d from 61 to 100, 40% of draws, keeps the contested shot exactly as
                            ' rolled. The case has no body.
                            Case 61 To 101
                        End Select
                    End If

                ' Levels -2 and -1 only lose their open looks, at the same odds and targets as the
                ' table above. Contested shots are left alone, and the modifier is -20 or -10.
                Case -2 To -1
                    ' Only -2 or -1 can reach this case, so the Else branch means exactly -1.
                    If vlevel = -2 Then
                        levelshotmodifier = -20
                    Else
                        levelshotmodifier = -10
                    End If
                    ' The redirect uses the same eleven-way table as the weakest levels, but the
                    ' shot it produces carries the smaller modifier just set. Example: a level -1
                    ' roll moved from 30 to 18 is a contested SG three at threepercentge - 10 +
                    ' press3modifer - Dpercentage.
                    If Diceroll >= 13 And Diceroll <= 15 Or Diceroll >= 28 And Diceroll <= 41 Or Diceroll >= 45 And Diceroll <= 50 Or Diceroll >= 60 And Diceroll <= 67 Or Diceroll >= 90 And Diceroll <= 92 Then
                        Select Case d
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

                ' levelshotmodifier is shared state, so even the neutral level must write it.
                ' Otherwise the value left by the previous possession would feed this call's
                ' formulas.
                Case 0
                    ' Level 0 is neutral: no modifier and no redirect.
                    levelshotmodifier = 0

                ' Level 1 keeps every ordinary shot roll. Only the long-two rolls 42 to 44, the
                ' turnover and block rolls, and (with hdefense index 1) the listed multiples can
                ' move. They move to 46, which lands in the 45 to 50 open three by the best
                ' on-court shooter.
                Case 1
                    levelshotmodifier = 0
                    ' Bands 42-44, 68-83 and 93-98 qualify on their own. Multiples of 11 and 100
                    ' qualify only when hdefense index is 1, and the parentheses keep that And
                    ' from spreading to the other ranges. Level 1 has no other filter.
                    If Diceroll >= 42 And Diceroll <= 44 Or Diceroll >= 68 And Diceroll <= 83 Or Diceroll >= 93 And Diceroll <= 98 Or hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        'Fastbreak filter --50% Chance to replace fastbreak with a worse result
                        If d <= 50 Then Diceroll = 46
                    End If

                ' Each contested band is pushed to the open version of the same shooter rule. A
                ' drive (1-12, PG) becomes 65, a PG open three. A mid-range (16-27, SG) becomes
                ' 14, an SG open three. A spot-up (51-59, best shooter) becomes 49, a best-shooter
                ' open three. Every target uses the +10 open-look formula instead of subtracting
                ' Dpercentage.
                Case 2
                    ' The +10 enters every shot formula below. A level-2 team that keeps its roll
                    ' therefore shoots 10 points above level 0. Example: an open three of 36
                    ' becomes 36 + 10 + 0 + 10 = 56 with press3modifer 0.
                    levelshotmodifier = 10
                    ' Same qualifying test as level 1, and it is checked first. With hdefense
                    ' index 1 the values 11, 22 and 55 go through the 75% branch here and never
                    ' reach the drive, mid-range or spot-up chances below, even though they sit
                    ' inside those bands.
                    If Diceroll >= 42 And Diceroll <= 44 Or Diceroll >= 68 And Diceroll <= 83 Or Diceroll >= 93 And Diceroll <= 98 Or hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        'Fastbreak filter --75% Chance to replace fastbreak with a worse result
                        If d <= 75 Then Diceroll = 46
                    ElseIf Diceroll >= 1 And Diceroll <= 12 Then
                        'Drive filter -- 50% Chance to replace with a worse result
                        If d <= 50 Then Diceroll = 65
                    ElseIf Diceroll >= 16 And Diceroll <= 27 Then
                        'Midrange filter -- 50% Chance to replace with a worse result
                        If d <= 50 Then Diceroll = 14
                    ElseIf Diceroll >= 51 And Diceroll <= 59 Then
                        'Spotup3 filter -- 50% Chance to replace with a worse result
                        If d <= 50 Then Diceroll = 49
                    End If


                ' Levels 3 to 30 use the same mapping as level 2 at 90% for every band, plus a +20
                ' modifier. Example: a drive roll of 7 with d = 90 becomes 65, while d = 91 keeps
                ' 7.
                Case 3 To 30
                    ' Example: a PG with threepercentge 30 whose drive is redirected to 65 shoots
                    ' an open three at 30 + 20 + 0 + 10 = 60 when press3modifer is 0.
                    levelshotmodifier = 20
                    ' With hdefense index 1, 66 (a PG open three), 33 (a PF open three), 77 (a
                    ' steal) and 88, 99 and 100 (fouls) also qualify. At 90% each of them becomes
                    ' the best shooter's open three at 46.
                    If Diceroll >= 42 And Diceroll <= 44 Or Diceroll >= 68 And Diceroll <= 83 Or Diceroll >= 93 And Diceroll <= 98 Or hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        'Fastbreak filter --90% Chance to replace fastbreak with a worse result
                        If d <= 90 Then Diceroll = 46
                    ElseIf Diceroll >= 1 And Diceroll <= 12 Then
                        'Drive filter -- 90% Chance to replace with a worse result
                        If d <= 90 Then Diceroll = 65
                    ElseIf Diceroll >= 16 And Diceroll <= 27 Then
                        'Midrange filter -- 90% Chance to replace with a worse result
                        If d <= 90 Then Diceroll = 14
                    ElseIf Diceroll >= 51 And Diceroll <= 59 Then
                        'Spotup3 filter -- 90% Chance to replace with a worse result
                        If d <= 90 Then Diceroll = 49
                    End If


            End Select

        Else
            ' Same lookup as the visitor branch, reading hhistory column 8 for the home ball
            ' handler.
            Dim maxfg As Decimal = 0
            ' x walks the home table the same way. The first row whose column 1 equals ballhandler
            ' ends the loop, so duplicate names resolve to the earlier row.
            Dim x As Integer = 0
            ' An empty ballhandler matches team at once. maxfg then stays 0 and the home side gets
            ' no reroll.
            Dim team As String = ""

            ' Mirror of the visitor branch, reading the home tables. ballhandler must be a column
            ' 1 name in the home table, or this loop never ends.
            While team <> ballhandler
                ' The name and the history value come from the same row x on each pass.
                team = Hometeam(1, x).Value
                ' maxfg ends as the matching row's hhistory column 8 value, because the loop stops
                ' on that pass.
                maxfg = hhistory(8, x).Value

                ' x stays on the matched row once the names agree.
                If team <> ballhandler Then x = x + 1

            End While

            ' Same hot-hand rule as the visitor side: 50% reroll above 6, 30% above 4, and only
            ' for rolls of 68 to 83.
            If Diceroll > 67 And Diceroll < 84 Then

                ' As on the visitor side, bonus is 1 to 10 and is drawn only for rolls of 68 to
                ' 83.
                Dim bonus As Integer = Dice.Next(1, 11)

                ' maxfg is Decimal, so a value such as 6.5 counts as above 6 and rerolls on a
                ' bonus of 1 to 5.
                If maxfg > 6 Then
                    If bonus <= 5 Then
                        ' The reroll spans 1 to 110. It can land in any band from 1 to 111 but
                        ' never on the -2 or -1 dunks.
                        Diceroll = Dice.Next(1, 111)
                    End If
                ElseIf maxfg > 4 Then
                    ' The lower tier covers values above 4 up to 6 and rerolls on a bonus of 1 to
                    ' 3.
                    If bonus <= 3 Then
                        Diceroll = Dice.Next(1, 111)
                    End If
                End If

            End If
            ' d is drawn after the hot-hand step, so a reroll does not change the filter's odds.
            ' Each "d <= n" test below is still an n% chance.
            Dim d As Integer = Dice.Next(1, 101)
            ' Same bands, odds and targets as the vlevel table, applied to hlevel with its own d.
            Select Case hlevel

                ' Only one of vlevel or hlevel is read per call, chosen by vballboard, so each
                ' side's level governs only its own possessions.
                Case -20 To -3
                    ' The -30 applies in every shot formula for the home shooter too, including
                    ' the long twos.
                    levelshotmodifier = -30
                    If Diceroll >= 13 And Diceroll <= 15 Or Diceroll >= 28 And Diceroll <= 41 Or Diceroll >= 45 And Diceroll <= 50 Or Diceroll >= 60 And Diceroll <= 67 Or Diceroll >= 90 And Diceroll <= 92 Then
                        Select Case d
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
                    ElseIf Diceroll >= 1 And Diceroll <= 27 Or Diceroll >= 51 And Diceroll <= 59 Then
                        ' Same turnover redirect as the visitor table: d 1 to 20 goes to 82, d 21
                        ' to 40 to 69, d 41 to 60 to 97, and d 61 to 100 keeps the roll.
                        Select Case d
                            Case 0 To 20
                                Diceroll = 82
                            Case 21 To 40
                                Diceroll = 69
                            Case 41 To 60
                                Diceroll = 97
                            Case 61 To 101
                        End Select
                    End If

                ' hlevel -2 gives -20 and -1 gives -10. The open-look redirect that follows uses
                ' this branch's own d.
                Case -2 To -1
                    If hlevel = -2 Then
                        levelshotmodifier = -20
                    Else
                        levelshotmodifier = -10
                    End If
                    If Diceroll >= 13 And Diceroll <= 15 Or Diceroll >= 28 And Diceroll <= 41 Or Diceroll >= 45 And Diceroll <= 50 Or Diceroll >= 60 And Diceroll <= 67 Or Diceroll >= 90 And Diceroll <= 92 Then
                        Select Case d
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


                ' Writing 0 here clears any modifier left from the previous possession, whichever
                ' side had it.
                Case 0
                    levelshotmodifier = 0

                Case 1
                    levelshotmodifier = 0
                    ' The home offense reads Vdefense and the visitor offense reads hdefense. In
                    ' both branches the defending side's combo box decides whether the listed
                    ' multiples qualify.
                    If Diceroll >= 42 And Diceroll <= 44 Or Diceroll >= 68 And Diceroll <= 83 Or Diceroll >= 93 And Diceroll <= 98 Or Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        'Fastbreak filter --50% Chance to replace fastbreak with a worse result
                        If d <= 50 Then Diceroll = 46
                    End If

                ' Level 2 for the home side uses +10 and the same 75% and 50% table as the visitor
                ' branch.
                Case 2
                    levelshotmodifier = 10
                    ' This test comes before the drive, mid-range and spot-up ranges. With
                    ' Vdefense index 1, the rolls 11, 22 and 55 are therefore handled here at 75%.
                    If Diceroll >= 42 And Diceroll <= 44 Or Diceroll >= 68 And Diceroll <= 83 Or Diceroll >= 93 And Diceroll <= 98 Or Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        'Fastbreak filter --75% Chance to replace fastbreak with a worse result
                        If d <= 75 Then Diceroll = 46
                    ElseIf Diceroll >= 1 And Diceroll <= 12 Then
                        'Drive filter -- 50% Chance to replace with a worse result
                        If d <= 50 Then Diceroll = 65
                    ElseIf Diceroll >= 16 And Diceroll <= 27 Then
                        'Midrange filter -- 50% Chance to replace with a worse result
                        If d <= 50 Then Diceroll = 14
                    ElseIf Diceroll >= 51 And Diceroll <= 59 Then
                        'Spotup3 filter -- 50% Chance to replace with a worse result
                        If d <= 50 Then Diceroll = 49
                    End If


                ' Levels 3 to 30 for the home side use +20 and 90% on every filter, as for the
                ' visitors.
                Case 3 To 30
                    levelshotmodifier = 20
                    If Diceroll >= 42 And Diceroll <= 44 Or Diceroll >= 68 And Diceroll <= 83 Or Diceroll >= 93 And Diceroll <= 98 Or Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        'Fastbreak filter --90% Chance to replace fastbreak with a worse result
                        If d <= 90 Then Diceroll = 46
                    ElseIf Diceroll >= 1 And Diceroll <= 12 Then
                        'Drive filter -- 90% Chance to replace with a worse result
                        If d <= 90 Then Diceroll = 65
                    ElseIf Diceroll >= 16 And Diceroll <= 27 Then
                        'Midrange filter -- 90% Chance to replace with a worse result
                        If d <= 90 Then Diceroll = 14
                    ElseIf Diceroll >= 51 And Diceroll <= 59 Then
                        'Spotup3 filter -- 90% Chance to replace with a worse result
                        If d <= 90 Then Diceroll = 49
                    End If

            End Select

        End If
        '''
        Select Case Diceroll


            ' Diceroll values that match no band below (0, below -2, above 111) leave the method
            ' with the clock, score and flags untouched. This band is a dunk that counts two
            ' points and is written straight to the score and box score.
            Case -2

                '''Rim shot

                SoundIs = "dunk"
                ' No step above produces -2 or -1: the rerolls give 1 to 110 and the level filters
                ' pick only positive targets. The dunk bands therefore run only when Diceroll
                ' arrives with such a value.
                play_sound()

                ''''''de
                Dim scor As Decimal = 0
                ' The offense is read from vballboard again. Nothing above changes the boards, so
                ' this picks the same side as the level filter did.
                If vballboard.Visible = True Then
                    a = 0
                    ' shooter is written only when a row beats scor. If no on-court row has a
                    ' column 2 value above 0, it stays empty after the scan.
                    shooter = ""
                    ' a runs from 0 to 11, so each team table must hold at least twelve rows for
                    ' these scans.
                    While a <> 12
                        ' On-court rows are those with a non-empty slot in column 3. The highest
                        ' column 2 value wins, and because the test is strict, ties keep the
                        ' earlier row.
                        If Visitorteam(3, a).Value <> "" And CDec(Visitorteam(2, a).Value) > scor Then
                            ' shooter and scor are updated together, so after the loop shooter is
                            ' the row that set the final scor.
                            shooter = Visitorteam(1, a).Value
                            ' scor takes the cell value directly, while the test converts with
                            ' CDec, so both sides of the next comparison are numeric.
                            scor = Visitorteam(2, a).Value
                        End If
                        a = a + 1
                    End While
                    ' a and scor are zeroed, so any later scan in this call starts from row 0 with
                    ' a leader value of 0.
                    a = 0
                    scor = 0
                Else
                    a = 0
                    ' The home scan mirrors the visitor one: on-court rows only, highest column 2
                    ' value, and the earlier row on ties.
                    shooter = ""
                    While a <> 12
                        If Hometeam(3, a).Value <> "" And CDec(Hometeam(2, a).Value) > scor Then
                            shooter = Hometeam(1, a).Value
                            scor = Hometeam(2, a).Value
                        End If
                        a = a + 1
                    End While
                    a = 0
                    scor = 0
                End If

                ' Commentary only, except pass variant 2, which makes the shooter the ball handler
                ' and so removes the assist credit further down.
                If ballhandler = shooter Then
                    ' pxprandom is 1 to 3, so each of the three solo dunk messages is equally
                    ' likely.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll hold for the final shot... " & shooter & " waits and dribbles it in all the way and JAMS it home! It looked like they wanted a three there..."
                        Case 2
                            pxp.Text = "They'll hold for the final shot... " & shooter & " takes the ball all the way in SLAMS home the finish! Not what the coach wanted, but he had an opening..."
                        Case 3
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " drives in all the way through for the SLAM! That wasn't the play the coach called for..."
                    End Select
                Else
                    ' The passing messages name both players, and ballhandler is still the passer
                    ' when they are built.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll hold for the final shot... " & ballhandler & " dishes inside to " & shooter & ", who SLAMS it home! Coach wanted an outside shot there, but the player had other plans!"
                        Case 2
                            pxp.Text = "They'll hold for the final shot... " & ballhandler & " gives to " & shooter & ", who waits, gets a pick, and DUNKS it! That wasn't the three-pointer the coach drew up... "
                            ' With ballhandler equal to shooter, the assist check below is false
                            ' for this variant only.
                            ballhandler = shooter
                        ' Variants 1 and 3 keep ballhandler as the passer, so the assist step
                        ' below credits that player.
                        Case 3
                            pxp.Text = "They'll hold for the final shot... " & ballhandler & " moves the ball inside to " & shooter & ", who HAMMERS home the dunk! That wasn't the play the coach wanted there..."
                    End Select
                End If


                '''''''''''''''''''''END

                Diceroll2 = 0
                ' x indexes both team tables at once, so row x of the visitor table and row x of
                ' the home table are handled on the same pass.
                Dim x As Integer = 0



                x = 0
                ' Twelve rows per side are scanned, and only on-court players get the full elapsed
                ' time. Minutes shown are the ceiling of total seconds over 60, so 61 seconds
                ' already shows 2 minutes and 125 shows 3.
                While x <> 12
                    ' A row counts as on court when its column 3 slot is not empty. Bench rows get
                    ' no time.
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a player with 110 seconds and a time of 15 reaches 125 seconds.
                        vseconds(x) = vseconds(x) + time
                        ' Math.Ceiling returns 0 for 0 seconds, so a player with no logged time
                        ' still shows 0 minutes.
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        ' Column 0 of the stats grid shows minutes. It is the same cell whose red
                        ' colour the shot bands read to halve a chance.
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    ' The home check uses the same row index, so both teams' row x are credited in
                    ' one pass.
                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                ' time is cleared before clockadjust, so this band keeps nothing back; the shot
                ' bands leave 2 instead.
                time = 0

                ' clockadjust is called after each band sets time. The value in place is 0 in the
                ' dunk bands, 2 in the shot, block and foul bands, and 6 in the 68 to 71 steal and
                ' the out-of-bounds bands.
                clockadjust()


                ' s is only a found flag for the name scan, and p ends as the shooter's row.
                Dim s As String = ""
                Dim p As Integer = 0
                ' The scoring side is still the one whose ball board is visible. The boards are
                ' switched only after the box score is written.
                If vballboard.Visible Then
                    s = ""
                    p = 0
                    ' Finds the shooter's row by name. The loop has no other exit, so shooter must
                    ' be a name in column 1 of this table.
                    While s = ""
                        ' The first row whose column 1 equals shooter wins, so duplicate names
                        ' credit the earlier row.
                        If Visitorteam(1, p).Value = shooter Then
                            s = "good"
                        Else : p = p + 1


                        End If
                    End While
                    s = ""

                    ' Two points, one field-goal attempt and one make; a dunk is not recorded as a
                    ' three.
                    vscore = vscore + 2
                    ' Refresh repaints the board at once instead of waiting for the next paint,
                    ' since the method keeps working after the update.
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()


                    ' vpoints, vFGA and vFGM share the table's row numbering. The single index p
                    ' therefore updates all three arrays and the matching stats grid row.
                    vpoints(p) = vpoints(p) + 2
                    vFGA(p) = vFGA(p) + 1
                    vFGM(p) = vFGM(p) + 1


                    ' The cell receives the running total from vpoints, not an increment, so the
                    ' grid matches the array after this write.
                    Visitorstats(10, p).Value = vpoints(p)
                    ' Gold marks points above the column 2 value, and aqua marks at least double
                    ' it. Aqua is checked second, so it wins when both apply. Example: a column 2
                    ' of 12 turns gold at 13 points and aqua at 24. An aqua cell later halves this
                    ' player's chance in every shot band.
                    If Visitorstats(10, p).Value > Visitorteam(2, p).Value Then
                        Visitorstats(10, p).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, p).Value >= Visitorteam(2, p).Value * 2 Then
                        Visitorstats(10, p).Style.ForeColor = Color.Aqua
                    End If
                    ' Example: 5 makes on 11 attempts is written as 5-11.
                    Visitorstats(1, p).Value = vFGM(p) & "-" & vFGA(p)
                    If ballhandler <> shooter Then
                        ' e and f are the passer's row index and found flag. They are scoped to
                        ' this If, so they never clash with p and s.
                        Dim e As Integer = 0
                        Dim f As String = ""
                        e = 0
                        f = ""
                        While f = ""
                            If Visitorteam(1, e).Value = ballhandler Then
                                f = "good"
                            Else : e = e + 1


                            End If
                        End While
                        f = ""
                        ' The passer's row is found by name the same way, and it must exist in
                        ' column 1.
                        vAST(e) = vAST(e) + 1
                        ' Stats column 5 holds the assist total and is overwritten with the array
                        ' value.
                        Visitorstats(5, e).Value = vAST(e)
                    End If

                    Visitorstats.Refresh()


                Else
                    ' Home scoring mirrors the visitor branch: a name scan for p, two points, one
                    ' make and an optional assist.
                    s = ""
                    p = 0
                    While s = ""
                        If Hometeam(1, p).Value = shooter Then
                            s = "good"
                        Else : p = p + 1


                        End If
                    End While
                    s = ""

                    ' hscore is the running home total, and the scoreboard label shows it as text.
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()


                    hpoints(p) = hpoints(p) + 2
                    hFGA(p) = hFGA(p) + 1
                    hFGM(p) = hFGM(p) + 1


                    Homestats(10, p).Value = hpoints(p)
                    ' The home points cell turns gold above the column 2 value and aqua at double
                    ' it. The aqua check runs last, so it wins when both apply.
                    If Homestats(10, p).Value > Hometeam(2, p).Value Then
                        Homestats(10, p).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, p).Value >= Hometeam(2, p).Value * 2 Then
                        Homestats(10, p).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, p).Value = hFGM(p) & "-" & hFGA(p)
                    If ballhandler <> shooter Then
                        Dim e As Integer = 0
                        Dim f As String = ""
                        e = 0
                        f = ""
                        While f = ""
                            If Hometeam(1, e).Value = ballhandler Then
                                f = "good"
                            Else : e = e + 1


                            End If
                        End While
                        f = ""
                        ' hAST is indexed by the passer's row e, found by the same name scan as
                        ' the shooter.
                        hAST(e) = hAST(e) + 1
                        Homestats(5, e).Value = hAST(e)
                    End If

                    Homestats.Refresh()


                End If
                ' Both grids are repainted whichever side scored, so the minutes written to both
                ' tables appear at once.
                Visitorstats.Refresh()
                Homestats.Refresh()
                ' ballhandler is cleared after its last use in the assist step, so the next play
                ' starts without one.
                ballhandler = ""

                '''''''''''''visitor team switch
                If vballboard.Visible Then
                    ' After this swap one board is visible and the other hidden. The next call
                    ' reads vballboard to choose the offense, so this swap is what passes the
                    ' ball.
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If

                ''''''''
                shotresult = False
                ' The shot bands set these fields for later handling. This band has already scored
                ' the play and swapped possession itself, so every one of them returns to its
                ' empty value.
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
                ' The dunk bands never search for a defender. Clearing Dpercentage means the next
                ' contested band starts from its own freshly read value.
                Dpercentage = 0
                extratimeremoved = 0
                Boardresultforballhandler = 0
                Boardballhandlerbucket = False
                thereisaDfoul = False
                ' clearballhandler is reset to False because ballhandler has already been emptied
                ' above.
                clearballhandler = False

                BoardFGAresult = 0
                BoardFGmade = 0
                Boardshotpointresults = 0


                ' addtofouls and Fouler are cleared too, so no foul data carries into the next
                ' possession.
                addtofouls = 0
                Fouler = ""
                ' shooter and defender are emptied last. The next call also clears them at its
                ' start.
                shooter = ""
                defender = ""

            ' Same flow as the -2 band, except the shooter is the on-court player with the highest
            ' history column 1 value, with ties kept by the earlier row. It still scores two
            ' points.
            Case -1

                '''''''''''''DUNK FOR THREEEEEE

                SoundIs = "dunk"
                ' The dunk bands call play_sound at once. The shot bands in this method only set
                ' SoundIs and never call it.
                play_sound()

                ''''''de
                Dim scor As Decimal = 0
                ' The visitor scan compares vhistory column 1 rather than column 2, so the dunker
                ' here can be a different player from the -2 band's pick.
                If vballboard.Visible = True Then
                    a = 0
                    shooter = ""
                    While a <> 12
                        ' CDec makes the comparison numeric, and a row needs a history column 1
                        ' value above 0 to be chosen at all.
                        If Visitorteam(3, a).Value <> "" And CDec(vhistory(1, a).Value) > scor Then
                            shooter = Visitorteam(1, a).Value
                            ' scor keeps the raw history value, so fatigue and scoring colours do
                            ' not affect who dunks.
                            scor = vhistory(1, a).Value
                        End If
                        a = a + 1
                    End While
                    a = 0
                    scor = 0
                Else
                    a = 0
                    shooter = ""
                    While a <> 12
                        ' The home scan reads hhistory column 1 in the same way, with ties kept by
                        ' the earlier row.
                        If Hometeam(3, a).Value <> "" And CDec(hhistory(1, a).Value) > scor Then
                            shooter = Hometeam(1, a).Value
                            scor = hhistory(1, a).Value
                        End If
                        a = a + 1
                    End While
                    a = 0
                    scor = 0
                End If

                ' As in the -2 band, pass variant 2 makes the shooter the ball handler and so
                ' removes the assist below.
                If ballhandler = shooter Then
                    ' One of three solo dunk messages, each with one chance in three.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll hold for the final shot... " & shooter & " dribbles it in all the way and JAMS it home! Wow, Coach wanted a three-pointer there..."
                        Case 2
                            pxp.Text = "They'll hold for the final shot... " & shooter & " takes the ball all the way in SLAMS home the finish! That wasn't what Coach drew up."
                        Case 3
                            pxp.Text = "They'll hold for the final shot... " & shooter & " drives in all the way through for the SLAM! They wanted something outside, but " & shooter & " did his own thing!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll hold for the final shot... " & ballhandler & " dishes inside to " & shooter & ", who SLAMS it home! Coach wanted an outside shot there..."
                        Case 2
                            pxp.Text = "They'll hold for the final shot... " & ballhandler & " gives to " & shooter & ", who waits, gets a pick, and DUNKS it! Not what the coach drew up there..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = "They'll hold for the final shot... " & ballhandler & " moves the ball inside to " & shooter & ", who HAMMERS home the dunk! Coach wanted a three pointer there!"
                    End Select
                End If


                '''''''''''''''''''''END

                Diceroll2 = 0
                ' From here on this band repeats the -2 band: full time credit, time cleared, two
                ' points and one make, assist to a different passer, possession swap and full
                ' reset.
                Dim x As Integer = 0



                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        vseconds(x) = vseconds(x) + time
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                time = 0

                clockadjust()


                Dim s As String = ""
                Dim p As Integer = 0
                If vballboard.Visible Then
                    s = ""
                    p = 0
                    While s = ""
                        If Visitorteam(1, p).Value = shooter Then
                            s = "good"
                        Else : p = p + 1


                        End If
                    End While
                    s = ""

                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()


                    vpoints(p) = vpoints(p) + 2
                    vFGA(p) = vFGA(p) + 1
                    vFGM(p) = vFGM(p) + 1


                    Visitorstats(10, p).Value = vpoints(p)
                    If Visitorstats(10, p).Value > Visitorteam(2, p).Value Then
                        Visitorstats(10, p).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, p).Value >= Visitorteam(2, p).Value * 2 Then
                        Visitorstats(10, p).Style.ForeColor = Color.Aqua
                    End If
                    Visitorstats(1, p).Value = vFGM(p) & "-" & vFGA(p)
                    If ballhandler <> shooter Then
                        Dim e As Integer = 0
                        Dim f As String = ""
                        e = 0
                        f = ""
                        While f = ""
                            If Visitorteam(1, e).Value = ballhandler Then
                                f = "good"
                            Else : e = e + 1


                            End If
                        End While
                        f = ""
                        vAST(e) = vAST(e) + 1
                        Visitorstats(5, e).Value = vAST(e)
                    End If

                    Visitorstats.Refresh()


                Else
                    s = ""
                    p = 0
                    While s = ""
                        If Hometeam(1, p).Value = shooter Then
                            s = "good"
                        Else : p = p + 1


                        End If
                    End While
                    s = ""

                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()


                    hpoints(p) = hpoints(p) + 2
                    hFGA(p) = hFGA(p) + 1
                    hFGM(p) = hFGM(p) + 1


                    Homestats(10, p).Value = hpoints(p)
                    If Homestats(10, p).Value > Hometeam(2, p).Value Then
                        Homestats(10, p).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, p).Value >= Hometeam(2, p).Value * 2 Then
                        Homestats(10, p).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, p).Value = hFGM(p) & "-" & hFGA(p)
                    If ballhandler <> shooter Then
                        Dim e As Integer = 0
                        Dim f As String = ""
                        e = 0
                        f = ""
                        While f = ""
                            If Hometeam(1, e).Value = ballhandler Then
                                f = "good"
                            Else : e = e + 1


                            End If
                        End While
                        f = ""
                        hAST(e) = hAST(e) + 1
                        Homestats(5, e).Value = hAST(e)
                    End If

                    Homestats.Refresh()


                End If
                Visitorstats.Refresh()
                Homestats.Refresh()
                ballhandler = ""

                '''''''''''''visitor team switch
                If vballboard.Visible Then
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If

                ''''''''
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

            ' Contested three by the point guard. The defender slot follows the roll: 1-3 PG, 4-6
            ' SG, 7-9 SF and 10-12 PF. Level redirects to 3, 6, 9 or 12 land here for that reason.
            Case 1 To 12

                '''''''passing october 15 015  drive for three# 1

                If vballboard.Visible Then
                    ' a is reset before each scan. It ends on the shooter's row and is reset again
                    ' before the defender search.
                    a = 0
                    shooter = ""
                    ' The first row in the PG slot shoots. With no PG row this loop never exits.
                    While shooter = ""
                        ' Only the column 3 slot is tested, so the first row in the PG slot shoots
                        ' whatever its column 0 letter.
                        If Visitorteam(3, a).Value = "PG" Then
                            shooter = Visitorteam(1, a).Value
                            ' Starts from history column 1. A C or F in column 0 playing the PG
                            ' slot is fixed at 20 instead.
                            threepercentge = CInt(vhistory(1, a).Value)
                            ' Only a C or an F is pinned to 20 in the PG slot. A G or any other
                            ' letter keeps its history value.
                            If Visitorteam(0, a).Value = "C" Or Visitorteam(0, a).Value = "F" Then
                                threepercentge = 20
                            End If


                            ' A red minutes cell or an aqua points cell halves the chance.
                            ' Otherwise, scoring above the column 2 value takes 10 off. Example:
                            ' 36 halves to 18, or drops to 26 when the player is only above that
                            ' value.
                            If Visitorstats(0, a).Style.ForeColor = Color.Red Or Visitorstats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, a).Value) > CInt(Visitorteam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If

                        Else : a = a + 1

                        End If


                    End While

                    ' a restarts at row 0 of the home table for the defender search.
                    a = 0
                    defender = ""
                    While defender = ""
                        ' The first row in the slot chosen by the roll defends, and its history
                        ' column 6 becomes Dpercentage. A missing slot leaves the loop without an
                        ' exit.
                        If Hometeam(3, a).Value = "PG" And Diceroll < 4 Or Hometeam(3, a).Value = "SG" And Diceroll > 3 And Diceroll < 7 Or Hometeam(3, a).Value = "SF" And Diceroll > 6 And Diceroll < 10 Or Hometeam(3, a).Value = "PF" And Diceroll > 9 Then
                            ' Example: a roll of 5 picks the first home row in the SG slot, and a
                            ' roll of 11 picks the first PF.
                            defender = Hometeam(1, a).Value
                            ' Dpercentage is subtracted whole in the contested formula, so a
                            ' defender value of 8 lowers the make chance by 8 points.
                            Dpercentage = hhistory(6, a).Value
                        Else : a = a + 1

                        End If


                    End While

                Else
                    ' The home offense uses the same PG rule with hhistory, then searches the
                    ' visitor table for a defender.
                    a = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, a).Value = "PG" Then
                            shooter = Hometeam(1, a).Value
                            threepercentge = CInt(hhistory(1, a).Value)
                            If Hometeam(0, a).Value = "C" Or Hometeam(0, a).Value = "F" Then
                                threepercentge = 20
                            End If


                            ' The fatigue and scoring checks read the home grids for the shooter's
                            ' own row a.
                            If Homestats(0, a).Style.ForeColor = Color.Red Or Homestats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, a).Value) > CInt(Hometeam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If

                        Else : a = a + 1

                        End If


                    End While

                    a = 0
                    defender = ""
                    While defender = ""
                        If Visitorteam(3, a).Value = "PG" And Diceroll < 4 Or Visitorteam(3, a).Value = "SG" And Diceroll > 3 And Diceroll < 7 Or Visitorteam(3, a).Value = "SF" And Diceroll > 6 And Diceroll < 10 Or Visitorteam(3, a).Value = "PF" And Diceroll > 9 Then
                            defender = Visitorteam(1, a).Value
                            ' vhistory column 6 of the visitor defender becomes Dpercentage for
                            ' the home shooter.
                            Dpercentage = vhistory(6, a).Value
                        Else : a = a + 1

                        End If


                    End While

                End If
                ' Pass variant 2 makes the shooter the ball handler; the other variants keep the
                ' passer.
                If ballhandler = shooter Then
                    ' pxprandom 1 to 3 picks one of three solo lines, and Case Is = n is plain
                    ' equality.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " goes outside and jacks a three over " & defender & "..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " goes one-on-one against " & defender & ", he'll fire a three..."
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... " & shooter & " dribbles along the perimeter, then puts a three-pointer up on " & defender & "..."
                    End Select
                Else
                    ' The passing lines name ballhandler, shooter and defender, so all three are
                    ' set by this point.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " passes to " & shooter & ", who fires a three-pointer over " & defender & "..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " feeds " & shooter & ", who lets a three-pointer go over " & defender & "..."
                            ballhandler = shooter
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " dishes to " & shooter & ", guarded by " & defender & "... now " & shooter & " launches a three..."
                    End Select
                End If

                '''''''''''''''''''''END
                Dim x As Integer = 0
                ' x walks rows 0 to 11 of both tables to credit playing time.
                x = 0
                ' Players get the elapsed time minus the 2 seconds left in time for clockadjust.
                ' Example: time 14 credits 12 seconds to each on-court player.
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        vseconds(x) = vseconds(x) + time - 2
                        ' Example: 58 seconds plus 12 is 70 seconds, shown as 2 minutes.
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 2

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                ' time is left at 2, not 0, for the shot bands, and both make and miss also set
                ' extratimeremoved to 2.
                time = 2
                ' clockadjust is called before the make check, so it runs with time 2 on a make
                ' and on a miss alike.
                clockadjust()

                ' Contested make chance: adjusted value plus level and press modifiers minus the
                ' defender's value. Example: 36 + 10 + 0 - 8 = 38, so a Diceroll2 of 38 or less is
                ' good. Diceroll2 is not drawn in this band.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then 'made basket is in play
                    'GOOD!
                    SoundIs = "make"
                    ' The result text goes into shotresolutionpxp, not pxp. The set-up text stays
                    ' in pxp, and this method never displays the result itself.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the three-pointer!..."
                        Case Is = 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " strikes from beyond the arc!..."
                        Case Is = 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits from downtown!..."
                    End Select

                    ' THREEPA and THREEPM mark a three-point attempt and make, alongside the
                    ' general field-goal flags FGAresult and FGmade.
                    THREEPA = 1
                    THREEPM = 1
                    FGmade = 1
                    FGAresult = 1
                    ' A make sets only the result flags. Points, box score and the possession
                    ' change are not written in this band.
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    ' clearballhandler is set only on a make. A miss leaves it as it was when
                    ' checkrebound runs.
                    clearballhandler = True
                    ' Exit Sub skips checkrebound, so a make never produces a rebound.
                    Exit Sub
                Else
                    ' A miss writes only the attempt flags. FGmade, THREEPM and shotpointresults
                    ' are not written here.
                    FGAresult = 1
                    THREEPA = 1
                    ' extratimeremoved is 2 on a miss as well as on a make, so both outcomes
                    ' record the same extra seconds.
                    extratimeremoved = 2

                    ' A miss runs checkrebound before shotresult is set to True here.
                    checkrebound()

                    shotresult = True
                    'missed shot-- into play rebound


                End If

            ' Open three by the shooting guard with no defender. The chance is the adjusted value
            ' plus modifiers plus 10, and a C in the SG slot is fixed at 20. Level redirects to 14
            ' land here.
            Case 13 To 15

                '''''''P1 october 10 2015 free three

                If vballboard.Visible Then
                    a = 0
                    shooter = ""
                    While shooter = ""
                        ' The first SG row shoots; with no SG row the loop never exits.
                        If Visitorteam(3, a).Value = "SG" Then
                            shooter = Visitorteam(1, a).Value
                            threepercentge = CInt(vhistory(1, a).Value)
                            ' Only a C is pinned to 20 in the SG slot. An F keeps its history
                            ' value, unlike in the PG bands.
                            If Visitorteam(0, a).Value = "C" Then
                                threepercentge = 20
                            End If

                            ' Example: 40 with a red minutes cell halves to 20, and an aqua points
                            ' cell halves it the same way.
                            If Visitorstats(0, a).Style.ForeColor = Color.Red Or Visitorstats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, a).Value) > CInt(Visitorteam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If

                        Else : a = a + 1

                        End If


                    End While
                    ' a is reset, but no defender scan follows, so defender stays empty for this
                    ' open look.
                    a = 0


                Else
                    a = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, a).Value = "SG" Then
                            shooter = Hometeam(1, a).Value
                            threepercentge = CInt(hhistory(1, a).Value)
                            If Hometeam(0, a).Value = "C" Then
                                threepercentge = 20
                            End If

                            If Homestats(0, a).Style.ForeColor = Color.Red Or Homestats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, a).Value) > CInt(Hometeam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If

                        Else : a = a + 1

                        End If


                    End While
                    a = 0

                End If
                ' Pass variant 2 makes the shooter the ball handler; the other variants keep the
                ' passer.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " dribbles, looks, then fires a wide-open three..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " takes the ball outside and jacks up an open three..."
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... " & shooter & " dribbles, has space, now pops a wide-open three pointer..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " dishes out to " & shooter & ", for a wide-open three pointer..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " passes out to " & shooter & ", who pauses, finds space, now launches an open three..."
                            ballhandler = shooter
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " moves the ball to " & shooter & ", who pops a wide-open three-pointer..."
                    End Select
                End If

                ''''''''''''''''''''END
                Dim x As Integer = 0
                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a time of 9 credits 7 seconds to each on-court player.
                        vseconds(x) = vseconds(x) + time - 2
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 2

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                time = 2
                clockadjust()

                ' Open-look formula: 10 is added in place of subtracting Dpercentage. Example: 36
                ' + 0 + 0 + 10 = 46.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then 'made basket is in play
                    'GOOD!
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "!..."
                        Case Is = 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the open three!..."
                        Case Is = 3
                            shotresolutionpxp = "SWISH! " & shooter & " nails the open three!..."
                            ' Only this wording sets SoundIs to swish; the other two keep make.
                            SoundIs = "swish"
                    End Select

                    ' A make sets the field-goal and three-point flags alike, with
                    ' shotpointresults 3.
                    FGmade = 1
                    FGAresult = 1
                    THREEPA = 1
                    THREEPM = 1
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub
                Else
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2

                    checkrebound()

                    shotresult = True
                    'missed shot-- into play rebound


                End If

            ' Contested three by the shooting guard. The defender slot follows the roll: 16-18 PG,
            ' 19-21 SG, 22-24 SF and 25-27 PF, matching the level redirects to 18, 21, 24 and 27.
            Case 16 To 27

                '''''''passing october 15 015  drive for three# 3

                If vballboard.Visible Then
                    a = 0
                    shooter = ""
                    While shooter = ""
                        ' As in the 13 to 15 band, the first row in the SG slot shoots, but here
                        ' against a defender.
                        If Visitorteam(3, a).Value = "SG" Then
                            shooter = Visitorteam(1, a).Value
                            threepercentge = CInt(vhistory(1, a).Value)
                            If Visitorteam(0, a).Value = "C" Then
                                threepercentge = 20
                            End If

                            If Visitorstats(0, a).Style.ForeColor = Color.Red Or Visitorstats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, a).Value) > CInt(Visitorteam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If

                        Else : a = a + 1

                        End If


                    End While

                    a = 0
                    defender = ""
                    While defender = ""
                        ' Example: a roll of 20 picks the first home row in the SG slot, and a
                        ' roll of 26 the first PF.
                        If Hometeam(3, a).Value = "PG" And Diceroll < 19 Or Hometeam(3, a).Value = "SG" And Diceroll > 18 And Diceroll < 22 Or Hometeam(3, a).Value = "SF" And Diceroll > 21 And Diceroll < 25 Or Hometeam(3, a).Value = "PF" And Diceroll > 24 Then
                            defender = Hometeam(1, a).Value
                            ' hhistory column 6 of that row is the value subtracted from the
                            ' shooter's chance.
                            Dpercentage = hhistory(6, a).Value
                        Else : a = a + 1

                        End If


                    End While

                Else
                    a = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, a).Value = "SG" Then
                            shooter = Hometeam(1, a).Value
                            threepercentge = CInt(hhistory(1, a).Value)
                            If Hometeam(0, a).Value = "C" Then
                                threepercentge = 20
                            End If


                            If Homestats(0, a).Style.ForeColor = Color.Red Or Homestats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, a).Value) > CInt(Hometeam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If

                        Else : a = a + 1

                        End If


                    End While

                    a = 0
                    defender = ""
                    While defender = ""
                        ' Mirror for a home shooter: the first visitor row in the slot chosen by
                        ' the roll defends.
                        If Visitorteam(3, a).Value = "PG" And Diceroll < 19 Or Visitorteam(3, a).Value = "SG" And Diceroll > 18 And Diceroll < 22 Or Visitorteam(3, a).Value = "SF" And Diceroll > 21 And Diceroll < 25 Or Visitorteam(3, a).Value = "PF" And Diceroll > 24 Then
                            defender = Visitorteam(1, a).Value
                            Dpercentage = vhistory(6, a).Value
                        Else : a = a + 1

                        End If


                    End While

                End If
                ' Pass variant 2 makes the shooter the ball handler; the other variants keep the
                ' passer.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " goes outside and jacks a three over " & defender & "..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... " & shooter & " goes one-on-one against " & defender & ", now he fires a three..."
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... " & shooter & " dribbles along the perimeter, then puts a three-pointer up on " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " passes to " & shooter & ", who fires a three-pointer over " & defender & "..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " feeds " & shooter & ", who lets a three-pointer go over " & defender & "..."
                            ballhandler = shooter
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " dishes to " & shooter & ", guarded by " & defender & "... now " & shooter & " launches a three..."
                    End Select
                End If

                '''''''''''''''''''''END
                Dim x As Integer = 0
                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a time of 20 credits 18 seconds. A player at 100 seconds
                        ' reaches 118, shown as 2 minutes.
                        vseconds(x) = vseconds(x) + time - 2
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 2

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                time = 2
                clockadjust()

                ' Same contested formula as the 1 to 12 band, with the SG's adjusted value.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then 'made basket is in play
                    'GOOD!
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the three-pointer!..."
                        Case Is = 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " strikes from beyond the arc!..."
                        Case Is = 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits from downtown!..."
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
                    Exit Sub
                Else
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2

                    checkrebound()

                    shotresult = True
                    'missed shot-- into play rebound


                End If


            ' Open three by the small forward. Unlike the other slot shooters there is no position
            ' override, so any column 0 letter keeps its own history value.
            Case 28 To 30

                '''''''passing october 15 015  drive for three# 4

                If vballboard.Visible Then
                    a = 0
                    shooter = ""
                    While shooter = ""
                        ' The first SF row shoots; with no SF row the loop never exits.
                        If Visitorteam(3, a).Value = "SF" Then
                            shooter = Visitorteam(1, a).Value
                            ' threepercentge starts as the SF's raw history column 1 value. Only
                            ' the fatigue and scoring checks below change it.
                            threepercentge = CInt(vhistory(1, a).Value)

                            ' Example: 38 with an aqua points cell becomes 19. With points only
                            ' above the column 2 value, it becomes 28.
                            If Visitorstats(0, a).Style.ForeColor = Color.Red Or Visitorstats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, a).Value) > CInt(Visitorteam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If

                        Else : a = a + 1

                        End If


                    End While
                    a = 0

                Else
                    a = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, a).Value = "SF" Then
                            shooter = Hometeam(1, a).Value
                            threepercentge = CInt(hhistory(1, a).Value)


                            If Homestats(0, a).Style.ForeColor = Color.Red Or Homestats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, a).Value) > CInt(Hometeam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If

                        Else : a = a + 1

                        End If


                    End While
                    a = 0


                End If
                ' The same solo and passing split applies as in the other open-look bands, and
                ' variant 2 again makes the shooter the ball handler.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " dribbles, looks, then fires a wide-open three..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " takes the ball outside and jacks up an open three..."
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " dribbles, has space, now pops a wide-open three pointer..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " dishes out to " & shooter & ", for a wide-open three pointer..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " passes out to " & shooter & ", who pauses, finds space, now launches an open three..."
                            ballhandler = shooter
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " moves the ball to " & shooter & ", who pops a wide-open three-pointer..."
                    End Select
                End If

                '''''''''''''''''''''''''''''''''''''END
                Dim x As Integer = 0
                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a time of 5 credits 3 seconds to each on-court player.
                        vseconds(x) = vseconds(x) + time - 2
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 2

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                time = 2
                clockadjust()

                ' Example: 38 + 0 + 0 + 10 = 48, so a Diceroll2 of 48 or less is good.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then 'made basket is in play
                    'GOOD!
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "!..."
                        Case Is = 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the open three!..."
                        Case Is = 3
                            shotresolutionpxp = "SWISH! " & shooter & " nails the open three!..."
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
                    Exit Sub
                Else
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2

                    checkrebound()

                    shotresult = True
                    'missed shot-- into play rebound


                End If


            ' Open three by the power forward. Only a G in column 0 is fixed at 20, and the
            ' open-look formula adds 10.
            Case 31 To 34

                '''''''''
                ''''''''''''''P5 october 10,2015  wide open three-pointers

                If vballboard.Visible Then
                    a = 0
                    shooter = ""
                    While shooter = ""
                        ' The first PF row shoots; with no PF row the loop never exits.
                        If Visitorteam(3, a).Value = "PF" Then
                            shooter = Visitorteam(1, a).Value
                            threepercentge = CInt(vhistory(1, a).Value)
                            ' Only a G is pinned to 20 in the PF slot. A C or an F keeps its
                            ' history value.
                            If Visitorteam(0, a).Value = "G" Then
                                threepercentge = 20
                            End If


                            ' The fatigue and scoring checks run after the override, so a pinned
                            ' 20 can still halve to 10.
                            If Visitorstats(0, a).Style.ForeColor = Color.Red Or Visitorstats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, a).Value) > CInt(Visitorteam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If

                        Else : a = a + 1

                        End If


                    End While
                    a = 0

                Else
                    a = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, a).Value = "PF" Then
                            shooter = Hometeam(1, a).Value
                            threepercentge = CInt(hhistory(1, a).Value)
                            If Hometeam(0, a).Value = "G" Then
                                threepercentge = 20
                            End If


                            If Homestats(0, a).Style.ForeColor = Color.Red Or Homestats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, a).Value) > CInt(Hometeam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If

                        Else : a = a + 1

                        End If


                    End While
                    a = 0

                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... " & shooter & " dribbles into space, now wide open, " & shooter & " will shoot a wide-open three!..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " has the ball at the edge of the arc... Completely unguarded, " & shooter & " takes the three!..."
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... " & shooter & " dribbles into space, now throws up a wide-open three pointer!..."

                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " dishes out to " & shooter & ", who is WIDE open... " & shooter & " will lauch a three pointer!..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " passes out to " & shooter & ", completely un-guarded, who heaves up an open three!..."
                            ballhandler = shooter
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " moves the ball to " & shooter & ", who goes for a wide-open three-pointer!..."
                    End Select
                End If

                '''''''''''''''''''''''END

                Dim x As Integer = 0
                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a time of 12 credits 10 seconds, and a player at 55 seconds
                        ' moves from 1 to 2 minutes.
                        vseconds(x) = vseconds(x) + time - 2
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 2

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                time = 2
                clockadjust()

                ' Example: a PF with history 12 at level 0 with press3modifer 0 shoots at 12 + 0 +
                ' 0 + 10 = 22.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then 'made basket is in play
                    'GOOD!
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "! Wow!..."
                        Case Is = 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the unlikely three!..."
                        Case Is = 3
                            shotresolutionpxp = "SWISH! " & shooter & " nails the open three! Oh my!..."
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
                    Exit Sub
                Else
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2

                    checkrebound()

                    shotresult = True
                    'missed shot-- into play rebound


                End If

            ' Long two by the on-court player with the highest column 2 value, using history
            ' column 0. The mismatch rule covers every slot: an F at PG, a C at PG or SG, or a G
            ' at PF or C drops to 20. No press3modifer or defender term applies, and the result is
            ' worth 2 with no three-point attempt recorded.
            Case 35 To 37

                '''''''''spot up in the arc---just recorded in numbers!!

                Dim scor As Decimal = 0
                scor = 0
                If vballboard.Visible Then
                    a = 0
                    shooter = ""
                    While a <> 12
                        ' Rows are compared on column 2, the same value the points colours use, so
                        ' the leader can differ from the best three-point shooter.
                        If Visitorteam(3, a).Value <> "" And CDec(Visitorteam(2, a).Value) > scor Then
                            shooter = Visitorteam(1, a).Value
                            ' twopercentage comes from history column 0, not column 1, since this
                            ' shot is worth two.
                            twopercentage = CInt(vhistory(0, a).Value)
                            ' In VB the And pairs group first, so each position letter is tested
                            ' only against its own slot list.
                            If Visitorteam(0, a).Value = "F" And Visitorteam(3, a).Value = "PG" Or Visitorteam(0, a).Value = "C" And (Visitorteam(3, a).Value = "PG" Or Visitorteam(3, a).Value = "SG") Or Visitorteam(0, a).Value = "G" And (Visitorteam(3, a).Value = "PF" Or Visitorteam(3, a).Value = "C") Then
                                ' Example: a C in the SG slot with a column 0 value of 48 drops to
                                ' 20 before any fatigue check.
                                twopercentage = 20
                            End If

                            If Visitorstats(0, a).Style.ForeColor = Color.Red Or Visitorstats(10, a).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, a).Value) > CInt(Visitorteam(2, a).Value) Then
                                twopercentage = twopercentage - 10

                            End If
                            ' scor keeps the leader's column 2 value, so a later row must beat it
                            ' to replace both shooter and twopercentage.
                            scor = Visitorteam(2, a).Value


                        End If
                        a = a + 1
                    End While
                    a = 0
                    scor = 0
                Else
                    a = 0
                    shooter = ""
                    While a <> 12
                        If Hometeam(3, a).Value <> "" And CDec(Hometeam(2, a).Value) > scor Then
                            shooter = Hometeam(1, a).Value
                            twopercentage = CInt(hhistory(0, a).Value)
                            If Hometeam(0, a).Value = "F" And Hometeam(3, a).Value = "PG" Or Hometeam(0, a).Value = "C" And (Hometeam(3, a).Value = "PG" Or Hometeam(3, a).Value = "SG") Or Hometeam(0, a).Value = "G" And (Hometeam(3, a).Value = "PF" Or Hometeam(3, a).Value = "C") Then
                                twopercentage = 20
                            End If

                            If Homestats(0, a).Style.ForeColor = Color.Red Or Homestats(10, a).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, a).Value) > CInt(Hometeam(2, a).Value) Then
                                twopercentage = twopercentage - 10

                            End If
                            scor = Hometeam(2, a).Value


                        End If
                        a = a + 1
                    End While
                    a = 0
                    scor = 0
                End If

                ' Pass variant 2 makes the shooter the ball handler; the other variants keep the
                ' passer.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " dribbles it out... Foot on the line, " & shooter & " launches a long two..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " has it just inside the arc, he'll jack up a long two..."
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " will shoot a three-pointer--no--it's a long two..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " dishes out to " & shooter & ", who shoots a long two with his foot on the line..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " passes to " & shooter & ", who shoots an open two from just inside the arc..."
                            ballhandler = shooter
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " kicks the ball to " & shooter & ", who pulls up JUST inside the three-point line with a jumper..."
                    End Select
                End If

                '''''''''''''''''''END

                Dim x As Integer = 0


                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a time of 16 credits 14 seconds to each on-court player.
                        vseconds(x) = vseconds(x) + time - 2
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 2

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                time = 2
                clockadjust()

                ' Two-point chance: adjusted value plus level modifier plus 10. Example: 48 + 10 +
                ' 10 = 68.
                If Diceroll2 <= twopercentage + levelshotmodifier + 10 Then 'made basket is in play
                    'GOOD!
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the long jumper... They wanted a three, they get two..."
                        Case Is = 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " from just inside the arc... They wanted a three, but get two..."
                        Case Is = 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the long two... They wanted three..."
                    End Select

                    ' FGmade and FGAresult mark a field goal made and attempted, and
                    ' shotpointresults below carries its value.
                    FGmade = 1
                    FGAresult = 1
                    ' Two points, with THREEPA and THREEPM left at zero, so the play counts as a
                    ' two-point attempt.
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub
                Else
                    ' A missed long two sets FGAresult only, and THREEPA is not written.
                    FGAresult = 1
                    extratimeremoved = 2

                    checkrebound()

                    shotresult = True
                    'missed shot-- into play rebound


                End If



            ' Long two, as in the 35 to 37 band, with the same mismatch and fatigue rules and the
            ' same formula.
            Case 38 To 44

                '''''''''mid-rangers---just recorded in numbers!!
                Dim scor As Decimal = 0
                scor = 0
                If vballboard.Visible Then
                    a = 0
                    shooter = ""
                    While a <> 12
                        ' Unlike the 35 to 37 band, the leader here is the on-court row with the
                        ' highest history column 1 value. The chance still comes from column 0.
                        If Visitorteam(3, a).Value <> "" And CDec(vhistory(1, a).Value) > scor Then
                            shooter = Visitorteam(1, a).Value
                            twopercentage = CInt(vhistory(0, a).Value)
                            If Visitorteam(0, a).Value = "F" And Visitorteam(3, a).Value = "PG" Or Visitorteam(0, a).Value = "C" And (Visitorteam(3, a).Value = "PG" Or Visitorteam(3, a).Value = "SG") Or Visitorteam(0, a).Value = "G" And (Visitorteam(3, a).Value = "PF" Or Visitorteam(3, a).Value = "C") Then
                                twopercentage = 20
                            End If

                            If Visitorstats(0, a).Style.ForeColor = Color.Red Or Visitorstats(10, a).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, a).Value) > CInt(Visitorteam(2, a).Value) Then
                                twopercentage = twopercentage - 10

                            End If
                            ' scor holds the raw column 1 value, not the adjusted chance, so
                            ' fatigue does not change who is chosen in this band.
                            scor = vhistory(1, a).Value


                        End If
                        a = a + 1
                    End While
                    a = 0
                    scor = 0
                Else
                    a = 0
                    shooter = ""
                    While a <> 12
                        ' The home scan uses hhistory column 1 in the same way, with ties kept by
                        ' the earlier row.
                        If Hometeam(3, a).Value <> "" And CDec(hhistory(1, a).Value) > scor Then
                            shooter = Hometeam(1, a).Value
                            twopercentage = CInt(hhistory(0, a).Value)
                            If Hometeam(0, a).Value = "F" And Hometeam(3, a).Value = "PG" Or Hometeam(0, a).Value = "C" And (Hometeam(3, a).Value = "PG" Or Hometeam(3, a).Value = "SG") Or Hometeam(0, a).Value = "G" And (Hometeam(3, a).Value = "PF" Or Hometeam(3, a).Value = "C") Then
                                twopercentage = 20
                            End If


                            If Homestats(0, a).Style.ForeColor = Color.Red Or Homestats(10, a).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, a).Value) > CInt(Hometeam(2, a).Value) Then
                                twopercentage = twopercentage - 10

                            End If
                            scor = hhistory(1, a).Value


                        End If
                        a = a + 1
                    End While
                    a = 0
                    scor = 0
                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " dribbles it out... Foot on the line, " & shooter & " launches a long two..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " has it just inside the arc, he'll jack up a long two..."
                        Case Is = 3
                            pxp.Text = ("They'll hold for the final shot... Now " & shooter & " will shoot a three-pointer--no--it's a long two...")
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " dishes out to " & shooter & ", who shoots a long two with his foot on the line..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " passes to " & shooter & ", who shoots an open two from just inside the arc..."
                            ballhandler = shooter
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " kicks the ball to " & shooter & ", who pulls up JUST inside the three-point line with a jumper..."
                    End Select
                End If

                '''''''''''''''''''''END

                Dim x As Integer = 0


                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a time of 7 credits 5 seconds to each on-court player.
                        vseconds(x) = vseconds(x) + time - 2
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 2

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                time = 2
                clockadjust()

                ' Same two-point formula and flags as the 35 to 37 band.
                If Diceroll2 <= twopercentage + levelshotmodifier + 10 Then 'made basket is in play
                    'GOOD!
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the long jumper... They wanted three but got two..."
                        Case Is = 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " from just inside the arc... They wanted the three there..."
                        Case Is = 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the long two... They wanted the three with " & shooter & " shooting..."

                    End Select

                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub
                Else
                    FGAresult = 1
                    extratimeremoved = 2

                    checkrebound()

                    shotresult = True
                    'missed shot-- into play rebound


                End If
            ' Open three by the best three-point shooter on the court. Each row is compared
            ' against scor, which holds the current leader's adjusted value rather than the raw
            ' one. A 40 shooter tired down to 20 is therefore overtaken by a later 25 shooter,
            ' while a fresh 40 is not.
            Case 45 To 50

                '''''''''spot up in the arc---just recorded in numbers!!
                Dim scor As Decimal = 0
                scor = 0
                If vballboard.Visible Then
                    a = 0
                    shooter = ""
                    While a <> 12
                        ' Rows are compared on history column 1, and only on-court rows are
                        ' checked.
                        If Visitorteam(3, a).Value <> "" And CDec(vhistory(1, a).Value) > scor Then
                            shooter = Visitorteam(1, a).Value
                            ' threepercentge is set from the row's raw column 1 value before the
                            ' override and fatigue checks adjust it.
                            threepercentge = CInt(vhistory(1, a).Value)
                            ' Same mismatch rule as the long two: an F at PG, a C at PG or SG, or
                            ' a G at PF or C drops to 20.
                            If Visitorteam(0, a).Value = "F" And Visitorteam(3, a).Value = "PG" Or Visitorteam(0, a).Value = "C" And (Visitorteam(3, a).Value = "PG" Or Visitorteam(3, a).Value = "SG") Or Visitorteam(0, a).Value = "G" And (Visitorteam(3, a).Value = "PF" Or Visitorteam(3, a).Value = "C") Then
                                ' Example: a G in the C slot with history 40 becomes 20, and 10
                                ' with a red minutes cell.
                                threepercentge = 20
                            End If

                            If Visitorstats(0, a).Style.ForeColor = Color.Red Or Visitorstats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, a).Value) > CInt(Visitorteam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If
                            ' threepercentge is written only for a new leader, so after the loop
                            ' it holds the chosen shooter's adjusted value and not the last row's.
                            scor = threepercentge


                        End If
                        a = a + 1
                    End While
                    a = 0
                    scor = 0
                Else
                    a = 0
                    shooter = ""
                    While a <> 12
                        If Hometeam(3, a).Value <> "" And CDec(hhistory(1, a).Value) > scor Then
                            shooter = Hometeam(1, a).Value
                            threepercentge = CInt(hhistory(1, a).Value)
                            If Hometeam(0, a).Value = "F" And Hometeam(3, a).Value = "PG" Or Hometeam(0, a).Value = "C" And (Hometeam(3, a).Value = "PG" Or Hometeam(3, a).Value = "SG") Or Hometeam(0, a).Value = "G" And (Hometeam(3, a).Value = "PF" Or Hometeam(3, a).Value = "C") Then
                                threepercentge = 20
                            End If

                            If Homestats(0, a).Style.ForeColor = Color.Red Or Homestats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, a).Value) > CInt(Hometeam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If
                            scor = threepercentge


                        End If
                        a = a + 1
                    End While
                    a = 0
                    scor = 0
                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " dribbles, then fires a wide-open three-pointer..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " finds space and jacks up an open three..."
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " splits a pair of defenders and puts up an open three ball..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " kicks it to " & shooter & ", who shoots an open three..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " passes to " & shooter & ", who's wide open for three..."
                            ballhandler = shooter
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " moves the ball to " & shooter & ", who launches an uncontested three..."
                    End Select
                End If
                '''''''''''END

                Dim x As Integer = 0
                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a time of 11 credits 9 seconds, and a player at 52 seconds
                        ' reaches 61, shown as 2 minutes.
                        vseconds(x) = vseconds(x) + time - 2
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 2

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                time = 2
                clockadjust()

                ' Open-look formula with the best shooter's adjusted value.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then 'made basket is in play
                    'GOOD!
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            shotresolutionpxp = "It's GOOD! An easy three points for " & shooter & "!..."
                        Case Is = 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " buries the open three!..."
                        Case Is = 3
                            shotresolutionpxp = ("It's GOOD! " & shooter & " hits the three!...")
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

                    Exit Sub
                Else
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2

                    checkrebound()

                    shotresult = True
                    'missed shot-- into play rebound


                End If


            ' Contested three by the best three-point shooter, chosen as in the 45 to 50 band. The
            ' defender slot follows the roll: 51-53 PG, 54-56 SG and 57-59 SF, so no PF defends
            ' here. Level redirects to 53, 56 and 59 land here.
            Case 51 To 59

                '''''''''P6
                Dim scor As Decimal = 0
                ' The shooter is chosen by the same adjusted-leader scan as the 45 to 50 band, and
                ' then a defender is chosen by slot.
                If vballboard.Visible Then
                    a = 0
                    shooter = ""
                    While a <> 12
                        ' Rows are compared on history column 1, with the leader's adjusted value
                        ' kept in scor as in the 45 to 50 band.
                        If Visitorteam(3, a).Value <> "" And CDec(vhistory(1, a).Value) > scor Then
                            shooter = Visitorteam(1, a).Value
                            threepercentge = CInt(vhistory(1, a).Value)
                            If Visitorteam(0, a).Value = "F" And Visitorteam(3, a).Value = "PG" Or Visitorteam(0, a).Value = "C" And (Visitorteam(3, a).Value = "PG" Or Visitorteam(3, a).Value = "SG") Or Visitorteam(0, a).Value = "G" And (Visitorteam(3, a).Value = "PF" Or Visitorteam(3, a).Value = "C") Then
                                threepercentge = 20
                            End If

                            If Visitorstats(0, a).Style.ForeColor = Color.Red Or Visitorstats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, a).Value) > CInt(Visitorteam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If
                            scor = threepercentge


                        End If
                        a = a + 1
                    End While
                    ' a is reset before the defender scan, so it starts from the first row of the
                    ' other team.
                    a = 0
                    scor = 0
                    defender = ""
                    While defender = ""
                        ' Example: a roll of 55 picks the first home row in the SG slot, and a
                        ' roll of 58 the first SF.
                        If Hometeam(3, a).Value = "PG" And Diceroll < 54 Or Hometeam(3, a).Value = "SG" And Diceroll > 53 And Diceroll < 57 Or Hometeam(3, a).Value = "SF" And Diceroll > 56 Then
                            defender = Hometeam(1, a).Value
                            Dpercentage = hhistory(6, a).Value
                        Else : a = a + 1

                        End If


                    End While
                Else
                    scor = 0
                    a = 0
                    shooter = ""
                    While a <> 12
                        If Hometeam(3, a).Value <> "" And CDec(hhistory(1, a).Value) > scor Then
                            shooter = Hometeam(1, a).Value
                            threepercentge = CInt(hhistory(1, a).Value)
                            If Hometeam(0, a).Value = "F" And Hometeam(3, a).Value = "PG" Or Hometeam(0, a).Value = "C" And (Hometeam(3, a).Value = "PG" Or Hometeam(3, a).Value = "SG") Or Hometeam(0, a).Value = "G" And (Hometeam(3, a).Value = "PF" Or Hometeam(3, a).Value = "C") Then
                                threepercentge = 20
                            End If


                            If Homestats(0, a).Style.ForeColor = Color.Red Or Homestats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, a).Value) > CInt(Hometeam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If
                            scor = threepercentge


                        End If
                        a = a + 1
                    End While
                    a = 0
                    scor = 0
                    defender = ""
                    While defender = ""
                        ' A home shooter is guarded by a visitor defender, using the same slot map
                        ' as the home search above.
                        If Visitorteam(3, a).Value = "PG" And Diceroll < 54 Or Visitorteam(3, a).Value = "SG" And Diceroll > 53 And Diceroll < 57 Or Visitorteam(3, a).Value = "SF" And Diceroll > 56 Then
                            defender = Visitorteam(1, a).Value
                            Dpercentage = vhistory(6, a).Value
                        Else : a = a + 1

                        End If
                    End While
                End If
                ' Pass variant 2 makes the shooter the ball handler; the other variants keep the
                ' passer.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " goes outside and jacks a three over " & defender & "..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " goes one-on-one against " & defender & ", he fires a three..."
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " dribbles along the perimeter, then puts a three-pointer up on " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " passes to " & shooter & ", who fires a three-pointer over " & defender & "..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " feeds " & shooter & ", who lets a three-pointer go over " & defender & "..."
                            ballhandler = shooter
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " dishes to " & shooter & ", guarded by " & defender & "... now " & shooter & " launches a three..."
                    End Select
                End If

                '''''''''END
                Dim x As Integer = 0
                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a time of 13 credits 11 seconds to each on-court player.
                        vseconds(x) = vseconds(x) + time - 2
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 2

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                time = 2
                clockadjust()

                ' Contested formula, as in the 1 to 12 band, with the best shooter's adjusted
                ' value.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then 'made basket is in play
                    'GOOD!
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the three-pointer!..."
                        Case Is = 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " strikes from beyond the arc!..."
                        Case Is = 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits from downtown!..."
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
                    Exit Sub
                Else
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2

                    checkrebound()

                    shotresult = True
                    'missed shot-- into play rebound


                End If

            ' Open three by the best three-point shooter, with the same selection and leader rule
            ' as the 45 to 50 band.
            Case 60 To 61

                ''''Movement 2     wide open threes

                Dim scor As Decimal = 0
                scor = 0
                If vballboard.Visible Then
                    a = 0
                    shooter = ""
                    While a <> 12
                        ' Rows are compared on history column 1, with the leader's adjusted value
                        ' kept in scor as in the 45 to 50 band.
                        If Visitorteam(3, a).Value <> "" And CDec(vhistory(1, a).Value) > scor Then
                            shooter = Visitorteam(1, a).Value
                            threepercentge = CInt(vhistory(1, a).Value)
                            If Visitorteam(0, a).Value = "F" And Visitorteam(3, a).Value = "PG" Or Visitorteam(0, a).Value = "C" And (Visitorteam(3, a).Value = "PG" Or Visitorteam(3, a).Value = "SG") Or Visitorteam(0, a).Value = "G" And (Visitorteam(3, a).Value = "PF" Or Visitorteam(3, a).Value = "C") Then
                                threepercentge = 20
                            End If

                            If Visitorstats(0, a).Style.ForeColor = Color.Red Or Visitorstats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, a).Value) > CInt(Visitorteam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If
                            scor = threepercentge


                        End If
                        a = a + 1
                    End While
                    a = 0
                    scor = 0
                Else
                    a = 0
                    shooter = ""
                    While a <> 12
                        If Hometeam(3, a).Value <> "" And CDec(hhistory(1, a).Value) > scor Then
                            shooter = Hometeam(1, a).Value
                            threepercentge = CInt(hhistory(1, a).Value)
                            If Hometeam(0, a).Value = "F" And Hometeam(3, a).Value = "PG" Or Hometeam(0, a).Value = "C" And (Hometeam(3, a).Value = "PG" Or Hometeam(3, a).Value = "SG") Or Hometeam(0, a).Value = "G" And (Hometeam(3, a).Value = "PF" Or Hometeam(3, a).Value = "C") Then
                                threepercentge = 20
                            End If

                            If Homestats(0, a).Style.ForeColor = Color.Red Or Homestats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, a).Value) > CInt(Hometeam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If
                            scor = threepercentge


                        End If
                        a = a + 1
                    End While
                    a = 0
                    scor = 0
                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " dribbles, then fires a wide-open three-pointer..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " finds space and jacks up an open three..."
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " splits a pair of defenders and puts up an open three ball..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " kicks it to " & shooter & ", who shoots an open three..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " passes to " & shooter & ", who's wide open for three..."
                            ballhandler = shooter
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " moves the ball to " & shooter & ", who launches an uncontested three..."
                    End Select
                End If
                '''''''''''END

                Dim x As Integer = 0
                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a time of 6 credits 4 seconds to each on-court player.
                        vseconds(x) = vseconds(x) + time - 2
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 2

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                time = 2
                clockadjust()
                ' This uses the open-look formula with the best shooter's adjusted value, and no
                ' defender term applies.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then 'made basket is in play
                    'GOOD!
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            shotresolutionpxp = "It's GOOD! An easy three points for " & shooter & "!..."
                        Case Is = 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " buries the open three!..."
                        Case Is = 3
                            shotresolutionpxp = ("It's GOOD! " & shooter & " hits the three!...")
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
                    Exit Sub
                Else
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2

                    checkrebound()

                    shotresult = True
                    'missed shot-- into play rebound


                End If

            ' Open three by the point guard, with the same shooter and override rules as the 1 to
            ' 12 band but the +10 open-look formula.
            Case 62

                ' The PG scan is the same as in the 1 to 12 band, but no defender is searched, so
                ' defender stays empty.
                If vballboard.Visible Then
                    a = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, a).Value = "PG" Then
                            shooter = Visitorteam(1, a).Value
                            threepercentge = CInt(vhistory(1, a).Value)
                            If Visitorteam(0, a).Value = "C" Or Visitorteam(0, a).Value = "F" Then
                                threepercentge = 20
                            End If


                            If Visitorstats(0, a).Style.ForeColor = Color.Red Or Visitorstats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, a).Value) > CInt(Visitorteam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If

                        Else : a = a + 1

                        End If


                    End While
                    a = 0

                Else
                    a = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, a).Value = "PG" Then
                            shooter = Hometeam(1, a).Value
                            threepercentge = CInt(hhistory(1, a).Value)
                            If Hometeam(0, a).Value = "C" Or Hometeam(0, a).Value = "F" Then
                                threepercentge = 20
                            End If


                            If Homestats(0, a).Style.ForeColor = Color.Red Or Homestats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, a).Value) > CInt(Hometeam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If

                        Else : a = a + 1

                        End If


                    End While
                    a = 0

                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " dribbles, looks, then fires a wide-open three..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " takes the ball outside and jacks up an open three..."
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " dribbles, has space, now pops a wide-open three pointer..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " dishes out to " & shooter & ", for a wide-open three pointer..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " passes out to " & shooter & ", who pauses, finds space, now launches an open three..."
                            ballhandler = shooter
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " moves the ball to " & shooter & ", who pops a wide-open three-pointer..."
                    End Select
                End If

                ' ''''''''''''''''END
                Dim x As Integer = 0
                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a time of 8 credits 6 seconds to each on-court player.
                        vseconds(x) = vseconds(x) + time - 2
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 2

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                time = 2
                clockadjust()
                ' Example: a PG at 33 with level 1 and press3modifer 0 shoots at 33 + 0 + 0 + 10 =
                ' 43.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then 'made basket is in play
                    'GOOD!
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "!..."
                        Case Is = 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the open three!..."
                        Case Is = 3
                            shotresolutionpxp = "SWISH! " & shooter & " nails the open three!..."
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
                    Exit Sub
                Else
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2

                    checkrebound()

                    shotresult = True
                    'missed shot-- into play rebound


                End If
            ' Open three by the shooting guard, with the same shooter and override rules as the 13
            ' to 15 band.
            Case 63

                ' The SG scan is the same as in the 13 to 15 band, and no defender search follows.
                If vballboard.Visible Then
                    a = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, a).Value = "SG" Then
                            shooter = Visitorteam(1, a).Value
                            threepercentge = CInt(vhistory(1, a).Value)
                            If Visitorteam(0, a).Value = "C" Then
                                threepercentge = 20
                            End If


                            If Visitorstats(0, a).Style.ForeColor = Color.Red Or Visitorstats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, a).Value) > CInt(Visitorteam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If

                        Else : a = a + 1

                        End If


                    End While
                    a = 0

                Else
                    a = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, a).Value = "SG" Then
                            shooter = Hometeam(1, a).Value
                            threepercentge = CInt(hhistory(1, a).Value)
                            If Hometeam(0, a).Value = "C" Then
                                threepercentge = 20
                            End If


                            If Homestats(0, a).Style.ForeColor = Color.Red Or Homestats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, a).Value) > CInt(Hometeam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If

                        Else : a = a + 1

                        End If


                    End While
                    a = 0

                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " dribbles, looks, then fires a wide-open three..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " takes the ball outside and jacks up an open three..."
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " dribbles, has space, now pops a wide-open three pointer..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " dishes out to " & shooter & ", for a wide-open three pointer..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " passes out to " & shooter & ", who pauses, finds space, now launches an open three..."
                            ballhandler = shooter
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " moves the ball to " & shooter & ", who pops a wide-open three-pointer..."
                    End Select
                End If

                ' ''''''''''''''''END
                Dim x As Integer = 0
                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a time of 4 credits 2 seconds to each on-court player.
                        vseconds(x) = vseconds(x) + time - 2
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 2

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                time = 2
                clockadjust()
                ' Example: an SG at 42 with points above the column 2 value drops to 32, and then
                ' shoots at 32 + levelshotmodifier + press3modifer + 10.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then 'made basket is in play
                    'GOOD!
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "!..."
                        Case Is = 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the open three!..."
                        Case Is = 3
                            shotresolutionpxp = "SWISH! " & shooter & " nails the open three!..."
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
                    Exit Sub
                Else
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                    'missed shot-- into play rebound

                End If

            ' Open three by the point guard with the +10 open-look formula. Level redirects of
            ' drives to 65 land here.
            Case 64 To 67


                ''''''''P2

                If vballboard.Visible Then
                    a = 0
                    shooter = ""
                    While shooter = ""
                        ' The first PG row shoots, and a C or F there is fixed at 20; with no PG
                        ' row the loop never exits.
                        If Visitorteam(3, a).Value = "PG" Then
                            shooter = Visitorteam(1, a).Value
                            threepercentge = CInt(vhistory(1, a).Value)
                            If Visitorteam(0, a).Value = "C" Or Visitorteam(0, a).Value = "F" Then
                                threepercentge = 20
                            End If


                            If Visitorstats(0, a).Style.ForeColor = Color.Red Or Visitorstats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, a).Value) > CInt(Visitorteam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If

                        Else : a = a + 1

                        End If


                    End While
                    a = 0

                Else
                    a = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, a).Value = "PG" Then
                            shooter = Hometeam(1, a).Value
                            threepercentge = CInt(hhistory(1, a).Value)
                            If Hometeam(0, a).Value = "C" Or Hometeam(0, a).Value = "F" Then
                                threepercentge = 20
                            End If


                            If Homestats(0, a).Style.ForeColor = Color.Red Or Homestats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, a).Value) > CInt(Hometeam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If

                        Else : a = a + 1

                        End If


                    End While
                    a = 0

                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " dribbles, looks, then fires a wide-open three..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " takes the ball outside and jacks up an open three..."
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " dribbles, has space, now pops a wide-open three pointer..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " dishes out to " & shooter & ", for a wide-open three pointer..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " passes out to " & shooter & ", who pauses, finds space, now launches an open three..."
                            ballhandler = shooter
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " moves the ball to " & shooter & ", who pops a wide-open three-pointer..."
                    End Select
                End If

                ' ''''''''''''''''END
                Dim x As Integer = 0
                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a time of 18 credits 16 seconds to each on-court player.
                        vseconds(x) = vseconds(x) + time - 2
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 2

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                time = 2
                clockadjust()

                ' Example: a PG with history 34 and a red minutes cell shoots at 17 +
                ' levelshotmodifier + press3modifer + 10.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then 'made basket is in play
                    'GOOD!
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "!..."
                        Case Is = 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the open three!..."
                        Case Is = 3
                            shotresolutionpxp = "SWISH! " & shooter & " nails the open three!..."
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
                    Exit Sub
                Else
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                    'missed shot-- into play rebound

                End If
            ' Steal, handed to FCSB3 with FCSBid "steal". Players are credited time minus 6 and
            ' time is left at 6, four seconds more than the shot bands.
            Case 68 To 71

                ''''''''STEAL

                Dim x As Integer = 0


                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a time of 10 credits 4 seconds to each on-court player.
                        vseconds(x) = vseconds(x) + time - 6
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 6

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                time = 6
                clockadjust()
                ' FCSBid must be set before FCSB3 runs, and Exit Sub stops anything after the
                ' handoff.
                FCSBid = "steal"
                ' FCSB3 takes over the rest of the play. Nothing else in this band touches the
                ' score, box score or possession.
                FCSB3()
                Exit Sub


            ' Same handoff with FCSBid "steali" and the usual 2 seconds.
            Case 72 To 77

                ''''''''STEAL

                Dim x As Integer = 0


                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a time of 3 credits 1 second to each on-court player.
                        vseconds(x) = vseconds(x) + time - 2
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 2

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                time = 2
                clockadjust()
                ' "steali" and "steal" are distinct ids, and this band also keeps 2 seconds back
                ' instead of 6.
                FCSBid = "steali"
                FCSB3()
                Exit Sub
            ' Out-of-bounds turnover handled in place: the ball handler is charged, possession
            ' swaps, 6 seconds are kept in time and every per-possession field is cleared.
            Case 78 To 83

                ''''''''''''''TO--look in the best places--for turnovers on passing.................
                'defenders are active in P5 and other passings--more active in other passings and playcalls
                SoundIs = "whistle"
                ' The whistle plays at once, as in the dunk bands, before any state changes.
                play_sound()

                ' Dice.Next(1, 9) yields 1 to 8. The first and last messages each come up on one
                ' value in eight, and the middle three on two each.
                pxprandom = Dice.Next(1, 9)

                Select Case pxprandom
                    Case 0 To 1
                        ' ballhandler is named in every message, so it must still be set when this
                        ' band runs.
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


                ' Refresh draws the turnover text at once, since the method keeps working
                ' afterwards.
                pxp.Refresh()
                ' Both sub buttons are shown after the turnover, even though allowsubs is still
                ' set False at the end of this band.
                vsubnow.Visible = True
                hsubnow.Visible = True
                If vballboard.Visible Then
                    a = 0
                    shooter = ""
                    ' shooter serves as the loop flag here and is cleared right after. ballhandler
                    ' must be a column 1 name in the team that had the ball.
                    While shooter = ""
                        ' The first table row whose column 1 matches ballhandler is charged, so
                        ' duplicate names charge the earlier row.
                        If Visitorteam(1, a).Value = ballhandler Then
                            vTO(a) = vTO(a) + 1
                            ' Stats column 8 shows the turnover total from vTO, overwritten with
                            ' the running value.
                            Visitorstats(8, a).Value = vTO(a)
                            Visitorstats.Refresh()
                            shooter = "turnover"

                        Else : a = a + 1
                        End If
                    End While
                    a = 0
                    shooter = ""
                    ' Possession swaps as soon as the turnover is charged.
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    a = 0
                    shooter = ""
                    While shooter = ""
                        ' Home turnovers are found and charged the same way, using hTO and stats
                        ' column 8.
                        If Hometeam(1, a).Value = ballhandler Then
                            hTO(a) = hTO(a) + 1
                            Homestats(8, a).Value = hTO(a)
                            Homestats.Refresh()
                            shooter = "turnover"

                        Else : a = a + 1
                        End If
                    End While
                    a = 0
                    shooter = ""

                    hballboard.Visible = False
                    vballboard.Visible = True

                End If

                'rest
                Dim x As Integer = 0
                ' Time is credited after the possession swap, but the on-court test reads the team
                ' tables and not the ball boards. Both sides therefore still get time minus 6.
                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a time of 15 credits 9 seconds, since 6 are kept back.
                        vseconds(x) = vseconds(x) + time - 6
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 6

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        ' Minutes again use the ceiling of seconds over 60 for on-court players
                        ' only.
                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                ' time is set to 6 to match the 6 seconds held back from each player above.
                time = 6
                clockadjust()


                ' ballhandler and all result fields are cleared because this band ends the
                ' possession itself.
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
                ' VB Select Case never falls through, so Exit Sub here only ends the method early.
                ' Only End Sub follows the Select block.
                Exit Sub


            ' Foul handed to FCSB3 with FCSBid "fouli" after the usual 2-second credit.
            Case 84 To 89

                Dim x As Integer = 0


                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a time of 14 credits 12 seconds before the foul is handed off.
                        vseconds(x) = vseconds(x) + time - 2
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 2

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                time = 2
                clockadjust()
                ' "fouli" is distinct from the "foul" id used for 99 to 111, so the two foul bands
                ' reach FCSB3 with different ids.
                FCSBid = "fouli"
                FCSB3()
                Exit Sub


            ' Open three by the point guard, with the same shooter, override and formula as the 64
            ' to 67 band.
            Case 90 To 92

                '''''''''''slow9   shooter shoots threes more often when we have this filter in--i will use the two points to display if the shooter is in the air

                If vballboard.Visible Then
                    ' The same PG open-look rules apply as in the 64 to 67 band, and no defender
                    ' is searched.
                    a = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, a).Value = "PG" Then
                            shooter = Visitorteam(1, a).Value
                            threepercentge = CInt(vhistory(1, a).Value)
                            If Visitorteam(0, a).Value = "C" Or Visitorteam(0, a).Value = "F" Then
                                threepercentge = 20
                            End If


                            If Visitorstats(0, a).Style.ForeColor = Color.Red Or Visitorstats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, a).Value) > CInt(Visitorteam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If

                        Else : a = a + 1

                        End If


                    End While
                    a = 0

                Else
                    a = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, a).Value = "PG" Then
                            shooter = Hometeam(1, a).Value
                            threepercentge = CInt(hhistory(1, a).Value)
                            If Hometeam(0, a).Value = "C" Or Hometeam(0, a).Value = "F" Then
                                threepercentge = 20
                            End If


                            If Homestats(0, a).Style.ForeColor = Color.Red Or Homestats(10, a).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, a).Value) > CInt(Hometeam(2, a).Value) Then
                                threepercentge = threepercentge - 10

                            End If

                        Else : a = a + 1

                        End If


                    End While
                    a = 0

                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " dribbles, looks, then fires a wide-open three..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " takes the ball outside and jacks up an open three..."
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & shooter & " dribbles, has space, now pops a wide-open three pointer..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " dishes out to " & shooter & ", for a wide-open three pointer..."
                        Case Is = 2
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " passes out to " & shooter & ", who pauses, finds space, now launches an open three..."
                            ballhandler = shooter
                        Case Is = 3
                            pxp.Text = "They'll hold for the final shot... Now " & ballhandler & " moves the ball to " & shooter & ", who pops a wide-open three-pointer..."
                    End Select
                End If

                '''''''''''''''''''END

                Dim x As Integer = 0


                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a time of 17 credits 15 seconds to each on-court player.
                        vseconds(x) = vseconds(x) + time - 2
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 2

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                time = 2
                clockadjust()

                ' Example: a PG with history 30 at level 2 with press3modifer 0 shoots at 30 + 10
                ' + 0 + 10 = 50.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then 'made basket is in play
                    'GOOD!
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case Is = 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "!..."
                        Case Is = 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the open three!..."
                        Case Is = 3
                            shotresolutionpxp = "SWISH! " & shooter & " nails the open three!..."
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
                    Exit Sub
                Else
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                    'missed shot-- into play rebound

                End If

            ' Block handed to FCSB3 with FCSBid "blocki". Level 2 and up can turn 93 to 95 into 46
            ' before this point.
            Case 93 To 95

                '''''''/movement 2
                Dim x As Integer = 0
                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a time of 10 credits 8 seconds before the block is handed off.
                        vseconds(x) = vseconds(x) + time - 2
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 2

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                time = 2
                clockadjust()
                ' "blocki" and "block" are distinct ids for the two block bands, set just before
                ' FCSB3 runs.
                FCSBid = "blocki"
                FCSB3()
                Exit Sub


            ' Block handed to FCSB3 with FCSBid "block".
            Case 96 To 98
                ''''''''movement 2
                Dim x As Integer = 0
                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a time of 12 credits 10 seconds before the block is handed off.
                        vseconds(x) = vseconds(x) + time - 2
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 2

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                time = 2
                clockadjust()
                FCSBid = "block"
                FCSB3()
                Exit Sub

            ' Foul handed to FCSB3 with FCSBid "foul". This band covers 99 up to the 110 that the
            ' hot-hand reroll can produce, and as the last case it needs no Exit Sub.
            Case 99 To 111

                Dim x As Integer = 0
                x = 0
                While x <> 12
                    If Visitorteam(3, x).Value <> "" Then
                        ' Example: a time of 9 credits 7 seconds before the foul is handed off.
                        vseconds(x) = vseconds(x) + time - 2
                        vminutes(x) = Math.Ceiling(vseconds(x) / 60)
                        Visitorstats(0, x).Value = vminutes(x)
                    End If


                    If Hometeam(3, x).Value <> "" Then
                        hseconds(x) = hseconds(x) + time - 2

                        hminutes(x) = Math.Ceiling(hseconds(x) / 60)

                        Homestats(0, x).Value = hminutes(x)

                    End If
                    x = x + 1
                End While
                time = 2
                clockadjust()
                ' FCSB3 runs last with "foul". As the final case, control leaves the Select block
                ' straight after it.
                FCSBid = "foul"
                FCSB3()



        End Select

    End Sub

End Class
