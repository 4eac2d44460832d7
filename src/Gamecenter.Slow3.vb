Partial Public Class Gamecenter
    Inherits Form

    ''' <summary>
    ''' Plays one slow half-court possession for the team whose ball board is visible; vballboard
    ''' visible means the visitors have the ball. Diceroll must already hold the play roll, and
    ''' Diceroll2 the value compared against shooting percentages. This method may rewrite both. The
    ''' dunk and out-of-bounds paths finish the possession here and reset the shared state
    ''' themselves. The shot paths leave their result flags set and return. Steal, block and foul
    ''' results call FCSB3 with an id.
    ''' </summary>
    Sub playcall_slow3()
        Dim playercount As Integer = 0
        shooter = ""
        ' The open-shot and dunk cases never look up a defender, so defender stays empty for them.
        defender = ""
        '3 second special
        '--------------------------------------------------------
        If vballboard.Visible = True Then
            ' Visitor side. The home side below mirrors it with Hometeam, hhistory and hlevel, so
            ' a change to thresholds or odds belongs in both. The loop has no bound: ballhandler
            ' must be a column 1 name in Visitorteam. The history grid is read by the same row
            ' index, so its rows must line up with the team rows.
            Dim ballhandlerhotspot As Decimal = 0
            ' One index walks Visitorteam and vhistory together. When the loop stops, it points at
            ' the ballhandler's row in both grids, and ballhandlerhotspot holds that row's column
            ' 8.
            Dim hotspotplayercount As Integer = 0
            ' Starting empty matters. With an empty ballhandler the Until test is already true, so
            ' the body never runs, ballhandlerhotspot stays 0, and the turnover rolls below cannot
            ' be rerolled.
            Dim hotspottestplayer As String = ""
            'do i have a hotsport on the ballhandler? 
            Do Until hotspottestplayer = ballhandler
                ' The name and the hot-spot value are both read before the match test. So at exit,
                ' ballhandlerhotspot holds the matching row's value and never the previous row's.
                hotspottestplayer = Visitorteam.Rows(hotspotplayercount).Cells(1).Value
                ballhandlerhotspot = vhistory.Rows(hotspotplayercount).Cells(8).Value
                ' The empty Then branch leaves the index on the matching row. The Until test at
                ' the top of the next pass then sees the match and stops.
                If hotspottestplayer = ballhandler Then
                Else
                    hotspotplayercount += 1
                End If
            Loop
            ' 68 to 83 are the turnover results below: 68-71 steal, 72-78 Ball2Floor, 79-83 out of
            ' bounds. A ballhandler on a hot spot may escape them with a reroll.
            If Diceroll > 67 And Diceroll < 84 Then
                ' HSD10 is 1..10 because the upper bound of Random.Next is exclusive. A hot-spot
                ' value above 6 rerolls on 1..5, which is 50%. A value above 4 up to 6 rerolls on
                ' 1..3, which is 30%. A value of 4 or less never rerolls.
                Dim HSD10 As Integer = Dice.Next(1, 11)
                ' ballhandlerhotspot is Decimal, so 6.5 already takes the 50% branch. Exactly 6
                ' drops to the 30% branch, and 4.5 still rerolls at 30%.
                If ballhandlerhotspot > 6 Then
                    ' The reroll spans 1..110, so it can land back in 68-83 (16 of 110 values) or
                    ' reach 99-110. It happens before the level remap, so the new roll still goes
                    ' through it.
                    If HSD10 <= 5 Then
                        'cancel 3 second lane if player is on a HS
                        Diceroll = Dice.Next(1, 111)
                    End If
                ElseIf ballhandlerhotspot > 4 Then
                    ' Example: a hot-spot value of 5 with HSD10 = 2 rerolls the turnover. With
                    ' HSD10 = 4 the roll stays in 68-83 and the turnover goes ahead.
                    If HSD10 <= 3 Then
                        'cancel 3 second lane if player is on a HS
                        Diceroll = Dice.Next(1, 111)
                    End If
                End If
            End If
            ' mister3x is 1..100 and is drawn once; every level remap below reads this same draw.
            ' A case written 0 To 9 therefore only takes 1..9 (9%), and 95 To 101 only takes
            ' 95..100 (6%).
            Dim mister3x As Integer = Dice.Next(1, 101)
            ' The level sets levelshotmodifier to -30, -20, -10, 0, 0, 10 or 20 for levels
            ' -20..-3, -2, -1, 0, 1, 2 and 3..30, and may remap the roll. A level outside -20..30
            ' matches no case. Then no remap is done and levelshotmodifier keeps whatever value it
            ' had before this call.
            Select Case vlevel
                ' Case ranges include both ends, so -3 is in this band and -2 is not.
                Case -20 To -3
                    ' The modifier is added to every three-point and long-two test later in the
                    ' call, so a 40 percentage starts at 10 before the open-shot bonus or the
                    ' defender term. The dunk paths never read it.
                    levelshotmodifier = -30
                    ' Weak teams lose their open looks. Every mister3x value from 1 to 100 hits
                    ' one of the cases below, so at levels -20 to -1 the rolls 13-15, 28-41,
                    ' 45-50, 60-67 and 90-92 never reach their own cases; they always become a
                    ' contested three. And binds tighter than Or in VB, so each >= And <= pair is
                    ' one range.
                    If Diceroll >= 13 And Diceroll <= 15 Or Diceroll >= 28 And Diceroll <= 41 Or Diceroll >= 45 And Diceroll <= 50 Or Diceroll >= 60 And Diceroll <= 67 Or Diceroll >= 90 And Diceroll <= 92 Then
                        ' Each target is the top of a defender band in the contested cases. 3, 6,
                        ' 9 and 12 draw a PG, SG, SF and PF defender in 1-12. 18, 21, 24 and 27
                        ' draw the same four in 16-27. 53, 56 and 59 draw a PG, SG and SF defender
                        ' in 51-59. Odds: 9% go to 3, 10% to each of 6, 9, 12, 18, 21, 24, 27 and
                        ' 53, 5% to 56 and 6% to 59.
                        Select Case mister3x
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
                    ElseIf Diceroll >= 1 And Diceroll <= 27 Or Diceroll >= 51 And Diceroll <= 59 Then 'Then simplify if the ballhandler cant shoot hiemself, his passes or driving range shots dont always have a chance.
                        ' Turnover remap for a contested three. mister3x 1-20 gives 82, out of
                        ' bounds; 21-40 gives 69, a steal; 41-60 gives 97, a block passed to FCSB3
                        ' as "block". That is 20% each, and the other 40% keep the shot. Example:
                        ' roll 20 with mister3x 35 becomes a steal, and no shot is taken.
                        Select Case mister3x
                            Case 0 To 20
                                Diceroll = 82
                            Case 21 To 40
                                Diceroll = 69
                            Case 41 To 60
                                Diceroll = 97
                            ' The empty case leaves Diceroll unchanged. The original roll then
                            ' still picks the shooter's position and the defender band below.
                            Case 61 To 101
                        End Select
                    End If
                ' Levels -2 and -1 keep the open-look remap of the lowest band, but drop its -30
                ' modifier and its turnover remap.
                Case -2 To -1
                    ' -2 gives -20 and -1 gives -10.
                    If vlevel = -2 Then
                        levelshotmodifier = -20
                    Else
                        levelshotmodifier = -10
                    End If
                    ' Same remap as the lowest band but without the turnover step, so a contested
                    ' three stays a contested three here.
                    If Diceroll >= 13 And Diceroll <= 15 Or Diceroll >= 28 And Diceroll <= 41 Or Diceroll >= 45 And Diceroll <= 50 Or Diceroll >= 60 And Diceroll <= 67 Or Diceroll >= 90 And Diceroll <= 92 Then
                        ' Example: at level -1, an open SF roll of 30 with mister3x 73 becomes 27.
                        ' That is a contested SG three, guarded by the first home PF found,
                        ' because 27 falls in the 25-27 band.
                        Select Case mister3x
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
                ' Level 0 is the neutral band: no modifier and no remap.
                Case 0
                    levelshotmodifier = 0
                Case 1
                    ' Level 1 adds nothing to the shot odds. Through the test below it still turns
                    ' half of the long-two (42-44), turnover (68-83) and block (93-98) rolls into
                    ' 46, an open three by the best three-point shooter. Because And binds tighter
                    ' than Or, the multiples-of-11 list plus 100 only counts when hdefense has
                    ' index 1.
                    levelshotmodifier = 0
                    'turn off alleyoops 
                    If Diceroll >= 42 And Diceroll <= 44 Or Diceroll >= 68 And Diceroll <= 83 Or Diceroll >= 93 And Diceroll <= 98 Or hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        ' 44 and 77 already sit inside the ranges, so defense index 1 only adds
                        ' 11, 22, 33, 55, 66, 88, 99 and 100. Foul rolls 84-89 are otherwise left
                        ' alone here. Example: hdefense at index 1, roll 88 and mister3x 30 give
                        ' 46, so a foul becomes an open three.
                        If mister3x <= 50 Then
                            ' 46 lies in 45-50, so the shooter becomes the on-court player with
                            ' the best history column 1, and the open test with +10 applies in
                            ' place of a defender.
                            Diceroll = 46
                        End If
                    End If
                Case 2
                    levelshotmodifier = 10
                    ' Level 2 sends 75% of those rolls to 46. Failing that, a contested three
                    ' becomes its open version half the time. PG 1-12 goes to 65, inside the PG
                    ' open three (64-67). SG 16-27 goes to 14, the wide-open SG (13-15).
                    ' Best-shooter 51-59 goes to 49, the open best-shooter three (45-50). A roll
                    ' caught by the first test, such as 11 or 22 with defense index 1, is never
                    ' tried against the later ranges.
                    If Diceroll >= 42 And Diceroll <= 44 Or Diceroll >= 68 And Diceroll <= 83 Or Diceroll >= 93 And Diceroll <= 98 Or hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        ' Example: a Ball2Floor roll of 75 with mister3x 60 becomes 46. With
                        ' mister3x 80 it stays 75 and goes to FCSB3 as "steali".
                        If mister3x <= 75 Then
                            Diceroll = 46
                        End If
                    ElseIf Diceroll >= 1 And Diceroll <= 12 Then
                        ' Example: roll 8 with mister3x 40 becomes 65, an open PG three with no
                        ' defender. With mister3x 51 it stays a contested PG three, guarded by the
                        ' first SF because 8 is in 7-9.
                        If mister3x <= 50 Then
                            Diceroll = 65
                        End If
                    ElseIf Diceroll >= 16 And Diceroll <= 27 Then
                        ' Example: roll 26 with mister3x 10 becomes 14. The same first SG shoots,
                        ' but open instead of against the PF band.
                        If mister3x <= 50 Then
                            Diceroll = 14
                        End If
                    ElseIf Diceroll >= 51 And Diceroll <= 59 Then
                        ' Example: roll 55 with mister3x 50 becomes 49. The same best three-point
                        ' shooter is picked, but the test gets +10 in place of the SG defender's
                        ' Dpercentage.
                        If mister3x <= 50 Then
                            Diceroll = 49
                        End If
                    End If
                Case 3 To 30
                    levelshotmodifier = 20
                    ' Levels 3 to 30 use the same mapping as level 2 with 90% odds on every branch
                    ' (mister3x <= 90).
                    If Diceroll >= 42 And Diceroll <= 44 Or Diceroll >= 68 And Diceroll <= 83 Or Diceroll >= 93 And Diceroll <= 98 Or hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        ' Only mister3x 91 to 100 leaves one of these rolls in place. At levels 3
                        ' and up, nine in ten turnover, block and long-two rolls in this list
                        ' become open threes.
                        If mister3x <= 90 Then
                            Diceroll = 46
                        End If
                    ElseIf Diceroll >= 1 And Diceroll <= 12 Then
                        ' Example: roll 2 with mister3x 85 becomes 65 here. At level 2 the same
                        ' draw would have left the contested three.
                        If mister3x <= 90 Then
                            Diceroll = 65
                        End If
                    ElseIf Diceroll >= 16 And Diceroll <= 27 Then
                        If mister3x <= 90 Then
                            Diceroll = 14
                        End If
                    ElseIf Diceroll >= 51 And Diceroll <= 59 Then
                        If mister3x <= 90 Then
                            Diceroll = 49
                        End If
                    End If
            End Select
        Else
            ' Home side, mirroring the visitor branch with the same thresholds and odds.
            ' ballhandler must be a column 1 name in Hometeam.
            Dim ballhandlerhotspot As Decimal = 0
            ' The home search walks Hometeam and hhistory with one index. An empty ballhandler
            ' again skips it and keeps the hot-spot value at 0.
            Dim hotspotplayercount As Integer = 0
            Dim hotspottestplayer As String = ""
            'do i have a hotsport on the ballhandler? 
            Do Until hotspottestplayer = ballhandler
                hotspottestplayer = Hometeam.Rows(hotspotplayercount).Cells(1).Value
                ballhandlerhotspot = hhistory.Rows(hotspotplayercount).Cells(8).Value
                If hotspottestplayer = ballhandler Then
                Else
                    hotspotplayercount += 1
                End If
            Loop
            ' Same hot-spot escape from 68-83 as the visitor side: 50% above 6, 30% above 4,
            ' reroll on 1..110.
            If Diceroll > 67 And Diceroll < 84 Then
                ' Only one side's branch runs per call, so this is the only HSD10 draw when the
                ' home team has the ball.
                Dim HSD10 As Integer = Dice.Next(1, 11)
                If ballhandlerhotspot > 6 Then
                    If HSD10 <= 5 Then
                        'cancel 3 second lane if player is on a HS
                        Diceroll = Dice.Next(1, 111)
                    End If
                ElseIf ballhandlerhotspot > 4 Then
                    If HSD10 <= 3 Then
                        'cancel 3 second lane if player is on a HS
                        Diceroll = Dice.Next(1, 111)
                    End If
                End If
            End If
            ' The draw comes after any reroll, so the reroll and the level remap use independent
            ' random values.
            Dim mister3x As Integer = Dice.Next(1, 101)
            ' Same bands, modifiers and remap odds as the vlevel table above.
            Select Case hlevel
                Case -20 To -3
                    levelshotmodifier = -30
                    If Diceroll >= 13 And Diceroll <= 15 Or Diceroll >= 28 And Diceroll <= 41 Or Diceroll >= 45 And Diceroll <= 50 Or Diceroll >= 60 And Diceroll <= 67 Or Diceroll >= 90 And Diceroll <= 92 Then
                        ' Example: hlevel -5 and an open PG roll of 62 with mister3x 92 give 56.
                        ' That is a contested three by the best three-point shooter, guarded by
                        ' the SG band.
                        Select Case mister3x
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
                    ElseIf Diceroll >= 1 And Diceroll <= 27 Or Diceroll >= 51 And Diceroll <= 59 Then 'Then simplify because if the ballhandler cant shoot hiemself, his 3 Pt isnt always the choice.
                        ' Same split as the visitor side: 82 out of bounds, 69 steal and 97 block
                        ' at 20% each, and 40% with no change.
                        Select Case mister3x
                            Case 0 To 20
                                Diceroll = 82
                            Case 21 To 40
                                Diceroll = 69
                            Case 41 To 60
                                Diceroll = 97
                            Case 61 To 101
                        End Select
                    End If
                Case -2 To -1
                    ' hlevel -2 gets -20 and hlevel -1 gets -10, matching the vlevel branch.
                    If hlevel = -2 Then
                        levelshotmodifier = -20
                    Else
                        levelshotmodifier = -10
                    End If
                    If Diceroll >= 13 And Diceroll <= 15 Or Diceroll >= 28 And Diceroll <= 41 Or Diceroll >= 45 And Diceroll <= 50 Or Diceroll >= 60 And Diceroll <= 67 Or Diceroll >= 90 And Diceroll <= 92 Then
                        ' At -2 and -1 the open-look rolls still become contested threes, but a
                        ' contested roll is never turned into a turnover.
                        Select Case mister3x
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
                Case 0
                    levelshotmodifier = 0
                Case 1
                    ' Home level 1 adds nothing to the shot tests either; its only effect is the
                    ' 50% remap below.
                    levelshotmodifier = 0
                    'turn off alleyoops 
                    If Diceroll >= 42 And Diceroll <= 44 Or Diceroll >= 68 And Diceroll <= 83 Or Diceroll >= 93 And Diceroll <= 98 Or Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        If mister3x <= 50 Then
                            Diceroll = 46
                        End If
                    End If
                Case 2
                    levelshotmodifier = 10
                    If Diceroll >= 42 And Diceroll <= 44 Or Diceroll >= 68 And Diceroll <= 83 Or Diceroll >= 93 And Diceroll <= 98 Or Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        ' Example: Vdefense at index 1, a foul roll of 99 and mister3x 70 give 46,
                        ' an open three for the home team's best three-point shooter.
                        If mister3x <= 75 Then
                            Diceroll = 46
                        End If
                    ElseIf Diceroll >= 1 And Diceroll <= 12 Then
                        ' Home contested PG rolls go to 65 half the time at level 2, the same odds
                        ' as for visitors.
                        If mister3x <= 50 Then
                            Diceroll = 65
                        End If
                    ElseIf Diceroll >= 16 And Diceroll <= 27 Then
                        If mister3x <= 50 Then
                            Diceroll = 14
                        End If
                    ElseIf Diceroll >= 51 And Diceroll <= 59 Then
                        If mister3x <= 50 Then
                            Diceroll = 49
                        End If
                    End If
                Case 3 To 30
                    levelshotmodifier = 20
                    'turn off alleyoops 
                    If Diceroll >= 42 And Diceroll <= 44 Or Diceroll >= 68 And Diceroll <= 83 Or Diceroll >= 93 And Diceroll <= 98 Or Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        ' At home levels 3 to 30 the turnover, block and long-two list goes to 46
                        ' nine times in ten.
                        If mister3x <= 90 Then
                            Diceroll = 46
                        End If
                    ElseIf Diceroll >= 1 And Diceroll <= 12 Then
                        If mister3x <= 90 Then
                            Diceroll = 65
                        End If
                    ElseIf Diceroll >= 16 And Diceroll <= 27 Then
                        If mister3x <= 90 Then
                            Diceroll = 14
                        End If
                    ElseIf Diceroll >= 51 And Diceroll <= 59 Then
                        If mister3x <= 90 Then
                            Diceroll = 49
                        End If
                    End If
            End Select
        End If
        ' The hot-spot reroll produces 1 to 110 and the remaps produce values from 3 to 97. -2 and
        ' -1 are never produced in this method; they only arrive in Diceroll as set before the
        ' call. A value with no case (0, below -2, above 111) does nothing: no clock, no
        ' narration, no reset.
        Select Case Diceroll
            ' Dunk by the on-court player with the highest column 2 value. That is the same value
            ' points are later measured against for the gold and aqua colours. It always scores 2
            ' points with no shot roll.
            Case -2
                ' The dunk paths call play_sound themselves. The shot paths below only set SoundIs
                ' and return without calling it.
                SoundIs = "dunk"
                play_sound()
                ' shooterhighscore holds the best column 2 value met so far. Because it starts at
                ' 0, a row needs a value above 0 to be picked.
                Dim shooterhighscore As Decimal = 0
                If vballboard.Visible = True Then
                    playercount = 0
                    shooter = ""
                    ' On court means a position in column 3; those are also the rows that earn
                    ' minutes. Strict > keeps the first row on a tie. At least one on-court player
                    ' needs a column 2 value above 0, or shooter stays empty.
                    Do Until playercount = 12
                        ' VB And does not short-circuit, so CDec runs on every row, bench rows
                        ' included. All 12 rows need a column 2 value CDec accepts, or the
                        ' conversion fails before any dunker is chosen.
                        If Visitorteam.Rows(playercount).Cells(3).Value <> "" And CDec(Visitorteam.Rows(playercount).Cells(2).Value) > shooterhighscore Then
                            shooter = Visitorteam.Rows(playercount).Cells(1).Value
                            ' The raw cell value becomes the new bar. A later row must have a
                            ' strictly higher column 2 to replace this one.
                            shooterhighscore = Visitorteam.Rows(playercount).Cells(2).Value
                        End If
                        playercount += 1
                    Loop
                    playercount = 0
                    shooterhighscore = 0
                Else
                    playercount = 0
                    shooter = ""
                    Do Until playercount = 12
                        If Hometeam.Rows(playercount).Cells(3).Value <> "" And CDec(Hometeam.Rows(playercount).Cells(2).Value) > shooterhighscore Then
                            shooter = Hometeam.Rows(playercount).Cells(1).Value
                            shooterhighscore = Hometeam.Rows(playercount).Cells(2).Value
                        End If
                        playercount += 1
                    Loop
                    playercount = 0
                    shooterhighscore = 0
                End If
                ' Matching names choose the solo wordings. Any other ballhandler, an empty one
                ' included, chooses the pass wordings and is named as the passer.
                If ballhandler = shooter Then
                    ' Dice.Next(1, 4) returns 1 to 3, so each wording comes up one time in three.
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
                            ' In this wording and the third, ballhandler keeps the passer's name,
                            ' so the assist step further down credits the passer.
                            pxp.Text = ballhandler & " dishes inside to " & shooter & ", who SLAMS it home!"
                        Case 2
                            pxp.Text = ballhandler & " gives to " & shooter & ", who waits, gets a pick, and DUNKS it!"
                            ' Only this wording hands the ball to the shooter. The assist check
                            ' below then sees ballhandler equal to shooter and credits no assist.
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " moves the ball inside to " & shooter & ", who HAMMERS home the dunk!"
                    End Select
                End If
                ' The dunk uses no shot roll, so Diceroll2 is zeroed here. The reset block below
                ' leaves it alone.
                Diceroll2 = 0
                '0 SECOND DUNK
                '--------------------------------------------------------
                time = time - slow_max
                ' A dunk charges slow_max for the whole possession, where shots charge slow_setup.
                ' The same seconds go to every on-court player on both teams. Minutes are rounded
                ' up, so 61 seconds shows as 2 and 60 as 1.
                Dim playercount2 As Integer = 0
                playercount2 = 0
                ' Assumes 12 rows in both team grids and both stats grids, and per-player arrays
                ' of at least 12 entries.
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_max
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_max
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                ' clockadjust runs only after the clock and every on-court player's seconds have
                ' moved by the same amount.
                clockadjust()
                ' FOUNDIT is only a loop sentinel set to "good". FOUNDITCOUNT ends as the
                ' shooter's row, used for the team grid, the stats grid and the per-player arrays
                ' alike.
                Dim FOUNDIT As String = ""
                Dim FOUNDITCOUNT As Integer = 0
                If vballboard.Visible = True Then
                    FOUNDIT = ""
                    FOUNDITCOUNT = 0
                    ' The search has no bound, so shooter must be a column 1 name in Visitorteam.
                    ' vpoints, vFGA, vFGM and the stats row all share its index.
                    Do Until FOUNDIT = "good"
                        If Visitorteam.Rows(FOUNDITCOUNT).Cells(1).Value = shooter Then
                            FOUNDIT = "good"
                        Else
                            FOUNDITCOUNT += 1
                        End If
                    Loop
                    FOUNDIT = ""
                    ' A dunk adds 2 to the team score and the player's points and counts one made
                    ' field-goal attempt. No three-point attempt is counted.
                    vscore = vscore + 2
                    ' Refresh repaints at once, so the score shows while this routine is still
                    ' running on the UI thread.
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    ' The arrays are indexed by grid row, the same index the stats row uses, so
                    ' the running totals and the cell shown stay in step.
                    vpoints(FOUNDITCOUNT) = vpoints(FOUNDITCOUNT) + 2
                    vFGA(FOUNDITCOUNT) = vFGA(FOUNDITCOUNT) + 1
                    vFGM(FOUNDITCOUNT) = vFGM(FOUNDITCOUNT) + 1
                    Visitorstats.Rows(FOUNDITCOUNT).Cells(10).Value = vpoints(FOUNDITCOUNT)
                    ' Points above column 2 turn the cell gold, and at least twice column 2 turns
                    ' it aqua. Aqua is tested second so it wins. Example: with column 2 at 12, 13
                    ' points is gold and 24 is aqua. An aqua cell halves this player's shooting
                    ' percentages on later shots.
                    If Visitorstats.Rows(FOUNDITCOUNT).Cells(10).Value > Visitorteam.Rows(FOUNDITCOUNT).Cells(2).Value Then
                        Visitorstats.Rows(FOUNDITCOUNT).Cells(10).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats.Rows(FOUNDITCOUNT).Cells(10).Value >= Visitorteam.Rows(FOUNDITCOUNT).Cells(2).Value * 2 Then
                        Visitorstats.Rows(FOUNDITCOUNT).Cells(10).Style.ForeColor = Color.Aqua
                    End If
                    ' Shown as made-attempted, for example 5-9.
                    Visitorstats.Rows(FOUNDITCOUNT).Cells(1).Value = vFGM(FOUNDITCOUNT) & "-" & vFGA(FOUNDITCOUNT)
                    ' An assist is credited only when the ballhandler is another player. After the
                    ' narration above, that means pass wordings 1 and 3.
                    If ballhandler <> shooter Then
                        Dim FOUNDITBALLHANDLER As Integer = 0
                        FOUNDITBALLHANDLER = 0
                        Dim FOUNDIT2 As String = ""
                        FOUNDIT2 = ""
                        ' The search has no bound, so ballhandler must be a column 1 name in
                        ' Visitorteam.
                        Do Until FOUNDIT2 = "good"
                            If Visitorteam.Rows(FOUNDITBALLHANDLER).Cells(1).Value = ballhandler Then
                                FOUNDIT2 = "good"
                            Else
                                FOUNDITBALLHANDLER += 1
                            End If
                        Loop
                        FOUNDIT2 = ""
                        ' The assist goes to column 5 of the ballhandler's own stats row, found by
                        ' a second search, not to the shooter's row.
                        vAST(FOUNDITBALLHANDLER) = vAST(FOUNDITBALLHANDLER) + 1
                        Visitorstats.Rows(FOUNDITBALLHANDLER).Cells(5).Value = vAST(FOUNDITBALLHANDLER)
                    End If
                    Visitorstats.Refresh()
                Else
                    FOUNDIT = ""
                    FOUNDITCOUNT = 0
                    Do Until FOUNDIT = "good"
                        If Hometeam.Rows(FOUNDITCOUNT).Cells(1).Value = shooter Then
                            FOUNDIT = "good"
                        Else
                            FOUNDITCOUNT += 1
                        End If
                    Loop
                    FOUNDIT = ""
                    ' Home scoring repeats these steps with hscore, hpoints, hFGA, hFGM and hAST,
                    ' and the same gold and aqua tests on Homestats against Hometeam column 2.
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(FOUNDITCOUNT) = hpoints(FOUNDITCOUNT) + 2
                    hFGA(FOUNDITCOUNT) = hFGA(FOUNDITCOUNT) + 1
                    hFGM(FOUNDITCOUNT) = hFGM(FOUNDITCOUNT) + 1
                    Homestats.Rows(FOUNDITCOUNT).Cells(10).Value = hpoints(FOUNDITCOUNT)
                    If Homestats.Rows(FOUNDITCOUNT).Cells(10).Value > Hometeam.Rows(FOUNDITCOUNT).Cells(2).Value Then
                        Homestats.Rows(FOUNDITCOUNT).Cells(10).Style.ForeColor = Color.Gold
                    End If
                    If Homestats.Rows(FOUNDITCOUNT).Cells(10).Value >= Hometeam.Rows(FOUNDITCOUNT).Cells(2).Value * 2 Then
                        Homestats.Rows(FOUNDITCOUNT).Cells(10).Style.ForeColor = Color.Aqua
                    End If
                    Homestats.Rows(FOUNDITCOUNT).Cells(1).Value = hFGM(FOUNDITCOUNT) & "-" & hFGA(FOUNDITCOUNT)
                    ' As on the visitor side, only a passer who is still named as ballhandler gets
                    ' the assist.
                    If ballhandler <> shooter Then
                        Dim FOUNDITBALLHANDLER As Integer = 0
                        FOUNDITBALLHANDLER = 0
                        Dim FOUNDIT2 As String = ""
                        FOUNDIT2 = ""
                        Do Until FOUNDIT2 = "good"
                            If Hometeam.Rows(FOUNDITBALLHANDLER).Cells(1).Value = ballhandler Then
                                FOUNDIT2 = "good"
                            Else
                                FOUNDITBALLHANDLER += 1
                            End If
                        Loop
                        FOUNDIT2 = ""
                        hAST(FOUNDITBALLHANDLER) = hAST(FOUNDITBALLHANDLER) + 1
                        Homestats.Rows(FOUNDITBALLHANDLER).Cells(5).Value = hAST(FOUNDITBALLHANDLER)
                    End If
                    Homestats.Refresh()
                End If
                ' Both stats grids are repainted again after the side branch, whichever team
                ' scored.
                Visitorstats.Refresh()
                Homestats.Refresh()
                ' The next possession starts with no ballhandler.
                ballhandler = ""
                ' Possession changes by swapping which ball board is visible. vballboard.Visible
                ' is the flag every branch of this method reads to choose offense and defense.
                If vballboard.Visible = True Then
                    ' After the swap, the next call reads the other team as offense, including its
                    ' hot-spot rows, its level and the other defense selector.
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If
                ' The dunk ends the possession here, so every per-possession shared value is
                ' cleared before Exit Sub. A new shared value needs its reset here, in the -1 path
                ' and in the out-of-bounds path.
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
                ' This path returns with shotresult False, while every shot path below returns
                ' with shotresult True.
                Exit Sub
            ' Same as -2, but the dunker is the on-court player with the highest column 1 in the
            ' history grid. That is the column the three-point cases read as threepercentge.
            Case -1
                SoundIs = "dunk"
                play_sound()
                ' Here shooterhighscore tracks history column 1. Because it starts at 0, a row
                ' needs a value above 0 to be picked.
                Dim shooterhighscore As Decimal = 0
                If vballboard.Visible = True Then
                    playercount = 0
                    shooter = ""
                    Do Until playercount = 12
                        ' Strict > keeps the first row on a tie. At least one on-court player
                        ' needs a history column 1 value above 0, or shooter stays empty.
                        If Visitorteam.Rows(playercount).Cells(3).Value <> "" And CDec(vhistory.Rows(playercount).Cells(1).Value) > shooterhighscore Then
                            shooter = Visitorteam.Rows(playercount).Cells(1).Value
                            ' The stored bar is the history value, so every later row is compared
                            ' on history column 1, not on column 2 as in the other dunk.
                            shooterhighscore = vhistory.Rows(playercount).Cells(1).Value
                        End If
                        playercount += 1
                    Loop
                    playercount = 0
                    shooterhighscore = 0
                Else
                    playercount = 0
                    shooter = ""
                    Do Until playercount = 12
                        ' The home dunker is the on-court home row with the highest hhistory
                        ' column 1. Its CDec also runs on bench rows, so every hhistory column 1
                        ' must convert.
                        If Hometeam.Rows(playercount).Cells(3).Value <> "" And CDec(hhistory.Rows(playercount).Cells(1).Value) > shooterhighscore Then
                            shooter = Hometeam.Rows(playercount).Cells(1).Value
                            shooterhighscore = hhistory.Rows(playercount).Cells(1).Value
                        End If
                        playercount += 1
                    Loop
                    playercount = 0
                    shooterhighscore = 0
                End If
                ' Solo or pass wording as in the other dunk. Pass wordings 1 and 3 keep the passer
                ' as ballhandler for the assist step.
                If ballhandler = shooter Then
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
                            ' Only this wording hands the ball to the shooter, so no assist is
                            ' credited for it.
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " moves the ball inside to " & shooter & ", who HAMMERS home the dunk!"
                    End Select
                End If
                ' Diceroll2 is zeroed because no shot roll is used. The reset block below does not
                ' touch it.
                Diceroll2 = 0
                '0 SECOND DUNK
                '--------------------------------------------------------
                time = time - slow_max
                ' Same clock and minutes step as the -2 dunk, using slow_max.
                Dim playercount2 As Integer = 0
                playercount2 = 0
                Do Until playercount2 = 12
                    ' Every on-court row on both teams gets slow_max seconds, even though only the
                    ' offense dunks.
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_max
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_max
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                ' As in the other dunk, clockadjust runs before the score changes.
                clockadjust()
                Dim FOUNDIT As String = ""
                Dim FOUNDITCOUNT As Integer = 0
                If vballboard.Visible = True Then
                    FOUNDIT = ""
                    FOUNDITCOUNT = 0
                    ' The dunker's name was read from this grid above, so a picked dunker is
                    ' always found. An empty shooter is found only at a row whose column 1 is
                    ' empty.
                    Do Until FOUNDIT = "good"
                        If Visitorteam.Rows(FOUNDITCOUNT).Cells(1).Value = shooter Then
                            FOUNDIT = "good"
                        Else
                            FOUNDITCOUNT += 1
                        End If
                    Loop
                    FOUNDIT = ""
                    ' Same 2 points, one made field-goal attempt and no three-point attempt as the
                    ' other dunk.
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(FOUNDITCOUNT) = vpoints(FOUNDITCOUNT) + 2
                    vFGA(FOUNDITCOUNT) = vFGA(FOUNDITCOUNT) + 1
                    vFGM(FOUNDITCOUNT) = vFGM(FOUNDITCOUNT) + 1
                    Visitorstats.Rows(FOUNDITCOUNT).Cells(10).Value = vpoints(FOUNDITCOUNT)
                    ' The colour test compares points with column 2, even though this dunker was
                    ' picked by history column 1.
                    If Visitorstats.Rows(FOUNDITCOUNT).Cells(10).Value > Visitorteam.Rows(FOUNDITCOUNT).Cells(2).Value Then
                        Visitorstats.Rows(FOUNDITCOUNT).Cells(10).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats.Rows(FOUNDITCOUNT).Cells(10).Value >= Visitorteam.Rows(FOUNDITCOUNT).Cells(2).Value * 2 Then
                        Visitorstats.Rows(FOUNDITCOUNT).Cells(10).Style.ForeColor = Color.Aqua
                    End If
                    Visitorstats.Rows(FOUNDITCOUNT).Cells(1).Value = vFGM(FOUNDITCOUNT) & "-" & vFGA(FOUNDITCOUNT)
                    ' The assist search needs the passer's name in column 1 of Visitorteam,
                    ' because it has no bound.
                    If ballhandler <> shooter Then
                        Dim FOUNDITBALLHANDLER As Integer = 0
                        FOUNDITBALLHANDLER = 0
                        Dim FOUNDIT2 As String = ""
                        FOUNDIT2 = ""
                        Do Until FOUNDIT2 = "good"
                            If Visitorteam.Rows(FOUNDITBALLHANDLER).Cells(1).Value = ballhandler Then
                                FOUNDIT2 = "good"
                            Else
                                FOUNDITBALLHANDLER += 1
                            End If
                        Loop
                        FOUNDIT2 = ""
                        vAST(FOUNDITBALLHANDLER) = vAST(FOUNDITBALLHANDLER) + 1
                        Visitorstats.Rows(FOUNDITBALLHANDLER).Cells(5).Value = vAST(FOUNDITBALLHANDLER)
                    End If
                    Visitorstats.Refresh()
                Else
                    FOUNDIT = ""
                    FOUNDITCOUNT = 0
                    Do Until FOUNDIT = "good"
                        If Hometeam.Rows(FOUNDITCOUNT).Cells(1).Value = shooter Then
                            FOUNDIT = "good"
                        Else
                            FOUNDITCOUNT += 1
                        End If
                    Loop
                    FOUNDIT = ""
                    ' Home scoring follows the visitor steps with the home arrays and grids.
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(FOUNDITCOUNT) = hpoints(FOUNDITCOUNT) + 2
                    hFGA(FOUNDITCOUNT) = hFGA(FOUNDITCOUNT) + 1
                    hFGM(FOUNDITCOUNT) = hFGM(FOUNDITCOUNT) + 1
                    Homestats.Rows(FOUNDITCOUNT).Cells(10).Value = hpoints(FOUNDITCOUNT)
                    If Homestats.Rows(FOUNDITCOUNT).Cells(10).Value > Hometeam.Rows(FOUNDITCOUNT).Cells(2).Value Then
                        Homestats.Rows(FOUNDITCOUNT).Cells(10).Style.ForeColor = Color.Gold
                    End If
                    If Homestats.Rows(FOUNDITCOUNT).Cells(10).Value >= Hometeam.Rows(FOUNDITCOUNT).Cells(2).Value * 2 Then
                        Homestats.Rows(FOUNDITCOUNT).Cells(10).Style.ForeColor = Color.Aqua
                    End If
                    Homestats.Rows(FOUNDITCOUNT).Cells(1).Value = hFGM(FOUNDITCOUNT) & "-" & hFGA(FOUNDITCOUNT)
                    If ballhandler <> shooter Then
                        Dim FOUNDITBALLHANDLER As Integer = 0
                        FOUNDITBALLHANDLER = 0
                        Dim FOUNDIT2 As String = ""
                        FOUNDIT2 = ""
                        Do Until FOUNDIT2 = "good"
                            If Hometeam.Rows(FOUNDITBALLHANDLER).Cells(1).Value = ballhandler Then
                                FOUNDIT2 = "good"
                            Else
                                FOUNDITBALLHANDLER += 1
                            End If
                        Loop
                        FOUNDIT2 = ""
                        hAST(FOUNDITBALLHANDLER) = hAST(FOUNDITBALLHANDLER) + 1
                        Homestats.Rows(FOUNDITBALLHANDLER).Cells(5).Value = hAST(FOUNDITBALLHANDLER)
                    End If
                    Homestats.Refresh()
                End If
                Visitorstats.Refresh()
                Homestats.Refresh()
                ballhandler = ""
                ' Possession swaps by board visibility, exactly as in the other dunk.
                If vballboard.Visible = True Then
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If
                ' Same per-possession reset as the other dunk and the out-of-bounds path.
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
                ' Like the other dunk, this path returns with shotresult False.
                Exit Sub
            ' Contested three by the first PG on the floor. The roll within 1-12 picks the
            ' defender: 1-3 PG, 4-6 SG, 7-9 SF, 10-12 PF.
            Case 1 To 12
                '3 OUTSIDE, SETUP 2 SECONDS 
                If vballboard.Visible = True Then
                    ' Visitor offense: the shooter comes from Visitorteam and vhistory, and the
                    ' defender from Hometeam and hhistory.
                    playercount = 0
                    shooter = ""
                    ' Stops at the first row whose position is PG. That row's name must not be
                    ' empty, since the index only advances on non-PG rows and an empty name never
                    ' ends the loop.
                    Do Until shooter <> ""
                        ' The first row in grid order with PG in column 3 shoots, whoever has the
                        ' ball. ballhandler plays no part in the choice.
                        If Visitorteam.Rows(playercount).Cells(3).Value = "PG" Then
                            shooter = Visitorteam.Rows(playercount).Cells(1).Value
                            ' CInt rounds to the nearest integer and sends halves to the even
                            ' side, so 37.5 becomes 38 and 36.5 becomes 36.
                            threepercentge = CInt(vhistory.Rows(playercount).Cells(1).Value)
                            ' A player whose column 0 is C or F, playing PG, gets 20 before the
                            ' penalties. The halving can then take him to 10.
                            If Visitorteam.Rows(playercount).Cells(0).Value = "C" Or Visitorteam.Rows(playercount).Cells(0).Value = "F" Then
                                threepercentge = 20
                            End If
                            ' A red minutes cell or an aqua points cell halves the percentage, so
                            ' 38 becomes 19. Otherwise, scoring above column 2 costs 10, so 38
                            ' becomes 28. The two never stack.
                            If Visitorstats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Visitorstats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Rows(playercount).Cells(10).Value) > CInt(Visitorteam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            playercount += 1
                        End If
                    Loop
                    ' The defender search starts again at row 0, because it scans the other team's
                    ' grid.
                    playercount = 0
                    defender = ""
                    ' The defending side must have a player at the chosen position, because the
                    ' loop has no bound. Dpercentage is column 6 of that player's history row.
                    Do Until defender <> ""
                        ' Example: roll 5 skips every row until the first home row with SG in
                        ' column 3. Bench rows have an empty column 3, so only an on-court player
                        ' can match.
                        If Hometeam.Rows(playercount).Cells(3).Value = "PG" And Diceroll < 4 Or Hometeam.Rows(playercount).Cells(3).Value = "SG" And Diceroll > 3 And Diceroll < 7 Or Hometeam.Rows(playercount).Cells(3).Value = "SF" And Diceroll > 6 And Diceroll < 10 Or Hometeam.Rows(playercount).Cells(3).Value = "PF" And Diceroll > 9 Then
                            defender = Hometeam.Rows(playercount).Cells(1).Value
                            ' Only column 6 of the defender's history row enters the make test, as
                            ' the subtracted Dpercentage.
                            Dpercentage = hhistory.Rows(playercount).Cells(6).Value
                        Else
                            playercount += 1
                        End If
                    Loop
                Else
                    playercount = 0
                    shooter = ""
                    Do Until shooter <> ""
                        ' Home offense: the first PG in Hometeam shoots, with his percentage from
                        ' hhistory column 1.
                        If Hometeam.Rows(playercount).Cells(3).Value = "PG" Then
                            shooter = Hometeam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(hhistory.Rows(playercount).Cells(1).Value)
                            If Hometeam.Rows(playercount).Cells(0).Value = "C" Or Hometeam.Rows(playercount).Cells(0).Value = "F" Then
                                threepercentge = 20
                            End If
                            If Homestats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Homestats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Rows(playercount).Cells(10).Value) > CInt(Hometeam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            playercount += 1
                        End If
                    Loop
                    playercount = 0
                    defender = ""
                    Do Until defender <> ""
                        ' For a home shooter, the defender is the first visitor at the band's
                        ' position, with Dpercentage from vhistory column 6.
                        If Visitorteam.Rows(playercount).Cells(3).Value = "PG" And Diceroll < 4 Or Visitorteam.Rows(playercount).Cells(3).Value = "SG" And Diceroll > 3 And Diceroll < 7 Or Visitorteam.Rows(playercount).Cells(3).Value = "SF" And Diceroll > 6 And Diceroll < 10 Or Visitorteam.Rows(playercount).Cells(3).Value = "PF" And Diceroll > 9 Then
                            defender = Visitorteam.Rows(playercount).Cells(1).Value
                            Dpercentage = vhistory.Rows(playercount).Cells(6).Value
                        Else
                            playercount += 1
                        End If
                    Loop
                End If
                ' The narration uses the shooter and defender names just found, so a search that
                ' found nothing would print empty names.
                If ballhandler = shooter Then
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
                            ' Pass wordings 1 and 3 leave the passer as ballhandler.
                            pxp.Text = ballhandler & " passes to " & shooter & ", who fires a three-pointer over " & defender & "..."
                        Case 2
                            pxp.Text = ballhandler & " feeds " & shooter & ", who lets a three-pointer go over " & defender & "..."
                            ' Only this wording moves the ball to the shooter. Code that later
                            ' compares ballhandler with shooter sees no pass for it.
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " dishes to " & shooter & ", guarded by " & defender & "... now " & shooter & " launches a three..."
                    End Select
                End If
                ' The setup time comes off the clock here. The extra 2 seconds in extratimeremoved
                ' are only recorded and not subtracted in this method.
                time = time - slow_setup
                Dim playercount2 As Integer = 0
                playercount2 = 0
                ' Every on-court player on both teams gets slow_setup seconds, the same charge the
                ' clock just took.
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_setup
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_setup
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                ' clockadjust runs before the make test, so the clock has moved whether or not the
                ' shot falls.
                clockadjust()
                ' Contested make test: Diceroll2 at or below threepercentge + levelshotmodifier +
                ' press3modifer - Dpercentage. Example: 35 at level 2, press3modifer 0, against a
                ' Dpercentage of 5 gives 35 + 10 + 0 - 5 = 40.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then
                    '-MADE 3 NORMAL PERCENTAGE
                    '============================================================
                    SoundIs = "make"
                    ' This text goes to shotresolutionpxp, not pxp, and this method never shows
                    ' it.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the three-pointer!..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " strikes from beyond the arc!..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits from downtown!..."
                    End Select
                    ' A make adds no points and updates no box-score stats here. It leaves
                    ' shotpointresults, FGmade, THREEPM and the possession flags set, then exits.
                    THREEPA = 1
                    THREEPM = 1
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    ' Exit Sub skips the miss steps below, so checkrebound never runs after a
                    ' make.
                    Exit Sub
                End If
                ' Miss: the attempt flags are set before checkrebound runs, and shotresult is only
                ' set after it returns.
                FGAresult = 1
                THREEPA = 1
                extratimeremoved = 2
                ' checkrebound runs with shooter, defender and the attempt flags still set from
                ' this case.
                checkrebound()
                ' shotresult ends True after every shot case, made or missed. possessionflip and
                ' clearballhandler are set only by a make.
                shotresult = True
            ' The wide-open SG needs no defender lookup, so defender stays empty.
            Case 13 To 15
                '0 SECOND LANE DRIVE
                'FINDS WIDE OPEN SG AND HAS A MUCH BETTER CHANCE OF MAKEING THE 3 
                'IF HES NOT ON A HOT SPOT AND UNLIKELY TO GET A FOUL BECAUSE HES WIDE OPEN.
                If vballboard.Visible = True Then
                    playercount = 0
                    shooter = ""
                    Do Until shooter <> ""
                        ' The first SG in grid order shoots, whichever of 13, 14 or 15 was rolled.
                        ' 14 is also where levels 2 and up send contested SG rolls.
                        If Visitorteam.Rows(playercount).Cells(3).Value = "SG" Then
                            shooter = Visitorteam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(vhistory.Rows(playercount).Cells(1).Value)
                            ' Only a C at SG is set to 20; a forward at SG keeps his own
                            ' percentage.
                            If Visitorteam.Rows(playercount).Cells(0).Value = "C" Then
                                threepercentge = 20
                            End If
                            ' Example: a raw 40 with a red minutes cell halves to 20. The open
                            ' test then allows 20 + levelshotmodifier + press3modifer + 10.
                            If Visitorstats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Visitorstats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Rows(playercount).Cells(10).Value) > CInt(Visitorteam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            playercount += 1
                        End If
                    Loop
                    ' No defender search follows. defender stays empty, and Dpercentage plays no
                    ' part in the open test.
                    playercount = 0
                Else
                    playercount = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Hometeam.Rows(playercount).Cells(3).Value = "SG" Then
                            shooter = Hometeam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(hhistory.Rows(playercount).Cells(1).Value)
                            If Hometeam.Rows(playercount).Cells(0).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Homestats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Homestats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Rows(playercount).Cells(10).Value) > CInt(Hometeam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            playercount += 1
                        End If
                    Loop
                    playercount = 0
                End If
                ' The solo wordings show only when the SG already has the ball.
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
                            ' Only this second pass wording hands the ball to the SG.
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " moves the ball to " & shooter & ", who pops a wide-open three-pointer..."
                    End Select
                End If
                time = time - slow_setup
                Dim playercount2 As Integer = 0
                playercount2 = 0
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_setup
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_setup
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                ' At levels -20 to -1 no roll arrives in 13-15, so this test only runs with
                ' levelshotmodifier at 0, 10 or 20, or with its old value for a level outside
                ' every band.
                clockadjust()
                ' Open make test: +10 in place of the defender's Dpercentage. Example: 35 at level
                ' 0 with press3modifer 0 gives 45.
                If Diceroll2 <= (threepercentge + levelshotmodifier + press3modifer + 10) Then
                    '-MADE 3 OPEN SHOT
                    '============================================================
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "!..."
                        Case 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the open three!..."
                        Case 3
                            shotresolutionpxp = "SWISH! " & shooter & " nails the open three!..."
                            ' The swish wording replaces the "make" sound name with "swish". The
                            ' other two wordings keep "make".
                            SoundIs = "swish"
                    End Select
                    ' A made open three sets the same flags as a contested make: 3 points, and one
                    ' attempt and one make for both field goals and threes.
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
                End If
                ' On a miss, FGAresult and THREEPA are set to 1, while FGmade and THREEPM keep
                ' their incoming values.
                FGAresult = 1
                THREEPA = 1
                extratimeremoved = 2
                ' As after every missed shot in this method, checkrebound runs with
                ' extratimeremoved already at 2.
                checkrebound()
                shotresult = True
            ' Contested three by the first SG on the floor.
            Case 16 To 27
                '1 OUTSIDE, SETUP TWO SECONDS 
                If vballboard.Visible = True Then
                    playercount = 0
                    shooter = ""
                    Do Until shooter <> ""
                        ' Same first-SG search as 13-15, but this shot is contested.
                        If Visitorteam.Rows(playercount).Cells(3).Value = "SG" Then
                            shooter = Visitorteam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(vhistory.Rows(playercount).Cells(1).Value)
                            If Visitorteam.Rows(playercount).Cells(0).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Visitorstats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Visitorstats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Rows(playercount).Cells(10).Value) > CInt(Visitorteam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            playercount += 1
                        End If
                    Loop
                    playercount = 0
                    defender = ""
                    Do Until defender <> ""
                        ' Defender by roll: 16-18 PG, 19-21 SG, 22-24 SF, 25-27 PF.
                        If Hometeam.Rows(playercount).Cells(3).Value = "PG" And Diceroll < 19 Or Hometeam.Rows(playercount).Cells(3).Value = "SG" And Diceroll > 18 And Diceroll < 22 Or Hometeam.Rows(playercount).Cells(3).Value = "SF" And Diceroll > 21 And Diceroll < 25 Or Hometeam.Rows(playercount).Cells(3).Value = "PF" And Diceroll > 24 Then
                            defender = Hometeam.Rows(playercount).Cells(1).Value
                            ' Dpercentage for the SG's shot comes from hhistory column 6 of the
                            ' chosen home defender.
                            Dpercentage = hhistory.Rows(playercount).Cells(6).Value
                        Else
                            playercount += 1
                        End If
                    Loop
                Else
                    playercount = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Hometeam.Rows(playercount).Cells(3).Value = "SG" Then
                            shooter = Hometeam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(hhistory.Rows(playercount).Cells(1).Value)
                            If Hometeam.Rows(playercount).Cells(0).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Homestats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Homestats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Rows(playercount).Cells(10).Value) > CInt(Hometeam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            playercount += 1
                        End If
                    Loop
                    playercount = 0
                    defender = ""
                    Do Until defender <> ""
                        ' For a home SG, the bands pick a visitor defender, with Dpercentage from
                        ' vhistory column 6.
                        If Visitorteam.Rows(playercount).Cells(3).Value = "PG" And Diceroll < 19 Or Visitorteam.Rows(playercount).Cells(3).Value = "SG" And Diceroll > 18 And Diceroll < 22 Or Visitorteam.Rows(playercount).Cells(3).Value = "SF" And Diceroll > 21 And Diceroll < 25 Or Visitorteam.Rows(playercount).Cells(3).Value = "PF" And Diceroll > 24 Then
                            defender = Visitorteam.Rows(playercount).Cells(1).Value
                            Dpercentage = vhistory.Rows(playercount).Cells(6).Value
                        Else
                            playercount += 1
                        End If
                    Loop
                End If
                If ballhandler = shooter Then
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
                time = time - slow_setup
                Dim playercount2 As Integer = 0
                playercount2 = 0
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_setup
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_setup
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                ' Worked test: an SG at 38 on level -1, with press3modifer 5 and Dpercentage 8,
                ' makes on Diceroll2 of 25 or less, since 38 - 10 + 5 - 8 = 25.
                clockadjust()
                ' Same contested test as the PG three: Diceroll2 must not exceed threepercentge +
                ' levelshotmodifier + press3modifer - Dpercentage.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then
                    '-MADE 3 NORMAL PERCENTAGE
                    '============================================================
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
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub
                End If
                FGAresult = 1
                THREEPA = 1
                extratimeremoved = 2
                ' A missed contested SG three sets the same attempt flags as any missed three.
                checkrebound()
                shotresult = True
            ' Open three by the first SF on the floor.
            Case 28 To 30
                '2 OUTSIDE, SETUP TWO SECONDS 
                If vballboard.Visible = True Then
                    ' At levels -20 to -1 rolls 28-30 are always remapped first, so this case only
                    ' runs at level 0 and up, or at a level outside every band.
                    playercount = 0
                    shooter = ""
                    Do Until shooter <> ""
                        ' Unlike the PG, SG and PF cases, there is no 20 override here for a
                        ' player out of position.
                        If Visitorteam.Rows(playercount).Cells(3).Value = "SF" Then
                            ' The first SF in grid order shoots. No out-of-position override is
                            ' applied.
                            shooter = Visitorteam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(vhistory.Rows(playercount).Cells(1).Value)
                            ' Example: a raw 36 with an aqua points cell halves to 18.
                            If Visitorstats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Visitorstats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Rows(playercount).Cells(10).Value) > CInt(Visitorteam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            playercount += 1
                        End If
                    Loop
                    playercount = 0
                Else
                    playercount = 0
                    shooter = ""
                    Do Until shooter <> ""
                        ' The home SF search matches the visitor one, using Hometeam, hhistory and
                        ' Homestats.
                        If Hometeam.Rows(playercount).Cells(3).Value = "SF" Then
                            shooter = Hometeam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(hhistory.Rows(playercount).Cells(1).Value)
                            If Homestats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Homestats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Rows(playercount).Cells(10).Value) > CInt(Hometeam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            playercount += 1
                        End If
                    Loop
                    playercount = 0
                End If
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
                            ' Only this second pass wording moves the ball to the SF.
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " moves the ball to " & shooter & ", who pops a wide-open three-pointer..."
                    End Select
                End If
                time = time - slow_setup
                Dim playercount2 As Integer = 0
                playercount2 = 0
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_setup
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_setup
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                ' Worked test: 32 at level 3 with press3modifer 0 allows Diceroll2 up to 32 + 20 +
                ' 0 + 10 = 62.
                clockadjust()
                ' Open test, +10 with no defender.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    'MADE 3 OPEN SHOT
                    '============================================================
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "!..."
                        Case 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the open three!..."
                        Case 3
                            shotresolutionpxp = "SWISH! " & shooter & " nails the open three!..."
                            SoundIs = "swish"
                    End Select
                    ' A made open SF three sets the same result flags as every other made three.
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
                End If
                FGAresult = 1
                THREEPA = 1
                extratimeremoved = 2
                ' The missed SF three goes to checkrebound with shooter set and defender empty.
                checkrebound()
                shotresult = True
            ' Open three by the first PF on the floor.
            Case 31 To 34
                '3 OUTSIDE, SETUP TWO SECONDS 
                If vballboard.Visible = True Then
                    playercount = 0
                    shooter = ""
                    Do Until shooter <> ""
                        ' The first PF in grid order shoots. Rolls 31-34 are never reached at
                        ' levels -20 to -1.
                        If Visitorteam.Rows(playercount).Cells(3).Value = "PF" Then
                            shooter = Visitorteam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(vhistory.Rows(playercount).Cells(1).Value)
                            ' A player whose column 0 is G, playing PF, gets 20.
                            If Visitorteam.Rows(playercount).Cells(0).Value = "G" Then
                                threepercentge = 20
                            End If
                            If Visitorstats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Visitorstats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Rows(playercount).Cells(10).Value) > CInt(Visitorteam.Rows(playercount).Cells(2).Value) Then
                                ' Example: a G at PF set to 20 who has scored above column 2 drops
                                ' to 10.
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            playercount += 1
                        End If
                    Loop
                    playercount = 0
                Else
                    playercount = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Hometeam.Rows(playercount).Cells(3).Value = "PF" Then
                            shooter = Hometeam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(hhistory.Rows(playercount).Cells(1).Value)
                            If Hometeam.Rows(playercount).Cells(0).Value = "G" Then
                                threepercentge = 20
                            End If
                            If Homestats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Homestats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Rows(playercount).Cells(10).Value) > CInt(Hometeam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            playercount += 1
                        End If
                    Loop
                    playercount = 0
                End If
                ' These wordings repeat the shooter's name and call the shot unguarded. The flags
                ' set below match the other open threes.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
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
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " moves the ball to " & shooter & ", who goes for a wide-open three-pointer!..."
                    End Select
                End If
                time = time - slow_setup
                Dim playercount2 As Integer = 0
                playercount2 = 0
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_setup
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_setup
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                ' Worked test: a PF at 25 on level 0 with press3modifer 0 makes on Diceroll2 of 35
                ' or less.
                clockadjust()
                ' Open test, +10 with no defender.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            ' The wording differs from the other open threes, but the third one
                            ' still switches the sound name to "swish".
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "! Wow!..."
                        Case 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the unlikely three!..."
                        Case 3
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
                End If
                FGAresult = 1
                THREEPA = 1
                extratimeremoved = 2
                ' A missed PF three sets FGAresult and THREEPA before checkrebound runs.
                checkrebound()
                shotresult = True
            ' Long two by the on-court player with the highest column 2 value.
            Case 35 To 37
                '4 4 foot circle two points--12/27
                Dim FOUNDITWITHC As Decimal = 0
                ' All 12 rows are scanned; strict > keeps the first row on a tie.
                FOUNDITWITHC = 0
                ' Rolls 35-37 never arrive at levels -20 to -1, because the remap always moves
                ' them.
                If vballboard.Visible = True Then
                    playercount = 0
                    shooter = ""
                    Do While playercount <> 12
                        ' And does not short-circuit here either. CDec converts column 2 of every
                        ' row, bench rows too.
                        If Visitorteam.Rows(playercount).Cells(3).Value <> "" And CDec(Visitorteam.Rows(playercount).Cells(2).Value) > FOUNDITWITHC Then
                            shooter = Visitorteam.Rows(playercount).Cells(1).Value
                            ' Long twos read history column 0, where the three-point cases read
                            ' column 1.
                            twopercentage = CInt(vhistory.Rows(playercount).Cells(0).Value)
                            ' Out-of-position pairs get 20: F or C at PG, C at SG, G at PF or C.
                            If Visitorteam.Rows(playercount).Cells(0).Value = "F" And Visitorteam.Rows(playercount).Cells(3).Value = "PG" Or Visitorteam.Rows(playercount).Cells(0).Value = "C" And Visitorteam.Rows(playercount).Cells(3).Value = "PG" Or Visitorteam.Rows(playercount).Cells(0).Value = "C" And Visitorteam.Rows(playercount).Cells(3).Value = "SG" Or Visitorteam.Rows(playercount).Cells(0).Value = "G" And Visitorteam.Rows(playercount).Cells(3).Value = "PF" Or Visitorteam.Rows(playercount).Cells(0).Value = "G" And Visitorteam.Rows(playercount).Cells(3).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Visitorstats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Visitorstats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats.Rows(playercount).Cells(10).Value) > CInt(Visitorteam.Rows(playercount).Cells(2).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            ' The bar is the raw column 2. A later row must beat that raw value,
                            ' whatever the chosen player's twopercentage became after the
                            ' penalties.
                            FOUNDITWITHC = Visitorteam.Rows(playercount).Cells(2).Value
                        End If
                        playercount += 1
                    Loop
                    playercount = 0
                    ' If no on-court row had column 2 above 0, shooter stays empty and
                    ' twopercentage keeps its incoming value.
                    FOUNDITWITHC = 0
                Else
                    playercount = 0
                    shooter = ""
                    Do While playercount <> 12
                        If Hometeam.Rows(playercount).Cells(3).Value <> "" And CDec(Hometeam.Rows(playercount).Cells(2).Value) > FOUNDITWITHC Then
                            shooter = Hometeam.Rows(playercount).Cells(1).Value
                            twopercentage = CInt(hhistory.Rows(playercount).Cells(0).Value)
                            If Hometeam.Rows(playercount).Cells(0).Value = "F" And Hometeam.Rows(playercount).Cells(3).Value = "PG" Or Hometeam.Rows(playercount).Cells(0).Value = "C" And Hometeam.Rows(playercount).Cells(3).Value = "PG" Or Hometeam.Rows(playercount).Cells(0).Value = "C" And Hometeam.Rows(playercount).Cells(3).Value = "SG" Or Hometeam.Rows(playercount).Cells(0).Value = "G" And Hometeam.Rows(playercount).Cells(3).Value = "PF" Or Hometeam.Rows(playercount).Cells(0).Value = "G" And Hometeam.Rows(playercount).Cells(3).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Homestats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Homestats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats.Rows(playercount).Cells(10).Value) > CInt(Hometeam.Rows(playercount).Cells(2).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            FOUNDITWITHC = Hometeam.Rows(playercount).Cells(2).Value
                        End If
                        playercount += 1
                    Loop
                    playercount = 0
                    FOUNDITWITHC = 0
                End If
                If ballhandler = shooter Then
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
                            ' Only this second pass wording gives the ball to the shooter, so no
                            ' pass is seen for it later.
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " kicks the ball to " & shooter & ", who pulls up JUST inside the three-point line with a jumper..."
                    End Select
                End If
                time = time - slow_setup
                Dim playercount2 As Integer = 0
                playercount2 = 0
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_setup
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_setup
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                ' Worked test: a twopercentage of 48 at level 3 makes on Diceroll2 of 78 or less,
                ' since 48 + 20 + 10 = 78.
                clockadjust()
                ' Long-two test: twopercentage + levelshotmodifier + 10, with no press3modifer and
                ' no defender. Example: 45 at level -1 gives 45 - 10 + 10 = 45.
                If Diceroll2 <= twopercentage + levelshotmodifier + 10 Then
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
                    FGmade = 1
                    FGAresult = 1
                    ' A long two scores 2 and leaves THREEPA and THREEPM at their incoming values.
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub
                End If
                ' A missed long two marks only FGAresult. THREEPA is left as it came in.
                FGAresult = 1
                extratimeremoved = 2
                checkrebound()
                shotresult = True
            ' Long two; narration, time and make test match 35-37.
            Case 38 To 44
                '5 4 foot circle two points-!2/27
                Dim FOUNDITWITHC As Decimal = 0
                ' At levels -20 to -1 only rolls 42-44 can reach this case. At levels 1 and up
                ' those three rolls may already have gone to 46.
                FOUNDITWITHC = 0
                If vballboard.Visible = True Then
                    playercount = 0
                    shooter = ""
                    Do While playercount <> 12
                        ' Here the shooter is the on-court player with the highest history column
                        ' 1, the three-point column, while his make test uses column 0.
                        If Visitorteam.Rows(playercount).Cells(3).Value <> "" And CDec(vhistory.Rows(playercount).Cells(1).Value) > FOUNDITWITHC Then
                            shooter = Visitorteam.Rows(playercount).Cells(1).Value
                            twopercentage = CInt(vhistory.Rows(playercount).Cells(0).Value)
                            If Visitorteam.Rows(playercount).Cells(0).Value = "F" And Visitorteam.Rows(playercount).Cells(3).Value = "PG" Or Visitorteam.Rows(playercount).Cells(0).Value = "C" And Visitorteam.Rows(playercount).Cells(3).Value = "PG" Or Visitorteam.Rows(playercount).Cells(0).Value = "C" And Visitorteam.Rows(playercount).Cells(3).Value = "SG" Or Visitorteam.Rows(playercount).Cells(0).Value = "G" And Visitorteam.Rows(playercount).Cells(3).Value = "PF" Or Visitorteam.Rows(playercount).Cells(0).Value = "G" And Visitorteam.Rows(playercount).Cells(3).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Visitorstats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Visitorstats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats.Rows(playercount).Cells(10).Value) > CInt(Visitorteam.Rows(playercount).Cells(2).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            ' The bar stored is raw history column 1, so later rows are compared
                            ' on that column, not on twopercentage.
                            FOUNDITWITHC = vhistory.Rows(playercount).Cells(1).Value
                        End If
                        playercount += 1
                    Loop
                    playercount = 0
                    FOUNDITWITHC = 0
                Else
                    playercount = 0
                    shooter = ""
                    Do While playercount <> 12
                        If Hometeam.Rows(playercount).Cells(3).Value <> "" And CDec(hhistory.Rows(playercount).Cells(1).Value) > FOUNDITWITHC Then
                            shooter = Hometeam.Rows(playercount).Cells(1).Value
                            twopercentage = CInt(hhistory.Rows(playercount).Cells(0).Value)
                            If Hometeam.Rows(playercount).Cells(0).Value = "F" And Hometeam.Rows(playercount).Cells(3).Value = "PG" Or Hometeam.Rows(playercount).Cells(0).Value = "C" And Hometeam.Rows(playercount).Cells(3).Value = "PG" Or Hometeam.Rows(playercount).Cells(0).Value = "C" And Hometeam.Rows(playercount).Cells(3).Value = "SG" Or Hometeam.Rows(playercount).Cells(0).Value = "G" And Hometeam.Rows(playercount).Cells(3).Value = "PF" Or Hometeam.Rows(playercount).Cells(0).Value = "G" And Hometeam.Rows(playercount).Cells(3).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Homestats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Homestats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats.Rows(playercount).Cells(10).Value) > CInt(Hometeam.Rows(playercount).Cells(2).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            FOUNDITWITHC = hhistory.Rows(playercount).Cells(1).Value
                        End If
                        playercount += 1
                    Loop
                    playercount = 0
                    FOUNDITWITHC = 0
                End If
                If ballhandler = shooter Then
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
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " kicks the ball to " & shooter & ", who pulls up JUST inside the three-point line with a jumper..."
                    End Select
                End If
                time = time - slow_setup
                Dim playercount2 As Integer = 0
                playercount2 = 0
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_setup
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_setup
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                ' Example: a twopercentage of 50 halved to 25 for a red minutes cell, at level 0,
                ' makes on Diceroll2 of 35 or less.
                clockadjust()
                ' Same long-two test as 35-37: twopercentage + levelshotmodifier + 10.
                If Diceroll2 <= twopercentage + levelshotmodifier + 10 Then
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
                    FGmade = 1
                    FGAresult = 1
                    ' Only 2 points, and no three-point attempt or make, as in 35-37.
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub
                End If
                ' A missed long two from this range goes to checkrebound with only FGAresult
                ' marked.
                FGAresult = 1
                extratimeremoved = 2
                checkrebound()
                shotresult = True
            ' Open three by the best three-point shooter on the floor. 46 and 49 from the level
            ' remaps land here.
            Case 45 To 50
                '6 3 ccee
                Dim FOUNDITWITHC As Decimal = 0
                ' At levels -20 to -1 rolls 45-50 never arrive. At levels 1 and up this case also
                ' takes the rolls remapped to 46, and at 2 and up those sent to 49.
                FOUNDITWITHC = 0
                If vballboard.Visible = True Then
                    playercount = 0
                    shooter = ""
                    Do While playercount <> 12
                        ' Picks the best three-point shooter on the floor. Each row's raw column 1
                        ' is compared with the adjusted percentage of the current pick. Example: a
                        ' raw 40 cut to 30 for gold is passed by a later raw 35.
                        If Visitorteam.Rows(playercount).Cells(3).Value <> "" And CDec(vhistory.Rows(playercount).Cells(1).Value) > FOUNDITWITHC Then
                            shooter = Visitorteam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(vhistory.Rows(playercount).Cells(1).Value)
                            ' Same out-of-position pairs as the long two get 20.
                            If Visitorteam.Rows(playercount).Cells(0).Value = "F" And Visitorteam.Rows(playercount).Cells(3).Value = "PG" Or Visitorteam.Rows(playercount).Cells(0).Value = "C" And Visitorteam.Rows(playercount).Cells(3).Value = "PG" Or Visitorteam.Rows(playercount).Cells(0).Value = "C" And Visitorteam.Rows(playercount).Cells(3).Value = "SG" Or Visitorteam.Rows(playercount).Cells(0).Value = "G" And Visitorteam.Rows(playercount).Cells(3).Value = "PF" Or Visitorteam.Rows(playercount).Cells(0).Value = "G" And Visitorteam.Rows(playercount).Cells(3).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Visitorstats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Visitorstats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Rows(playercount).Cells(10).Value) > CInt(Visitorteam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            ' Storing the adjusted value makes the comparison mixed: raw column 1
                            ' for each candidate, adjusted value for the current pick.
                            FOUNDITWITHC = threepercentge
                        End If
                        playercount += 1
                    Loop
                    playercount = 0
                    FOUNDITWITHC = 0
                Else
                    playercount = 0
                    shooter = ""
                    Do While playercount <> 12
                        If Hometeam.Rows(playercount).Cells(3).Value <> "" And CDec(hhistory.Rows(playercount).Cells(1).Value) > FOUNDITWITHC Then
                            shooter = Hometeam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(hhistory.Rows(playercount).Cells(1).Value)
                            If Hometeam.Rows(playercount).Cells(0).Value = "F" And Hometeam.Rows(playercount).Cells(3).Value = "PG" Or Hometeam.Rows(playercount).Cells(0).Value = "C" And Hometeam.Rows(playercount).Cells(3).Value = "PG" Or Hometeam.Rows(playercount).Cells(0).Value = "C" And Hometeam.Rows(playercount).Cells(3).Value = "SG" Or Hometeam.Rows(playercount).Cells(0).Value = "G" And Hometeam.Rows(playercount).Cells(3).Value = "PF" Or Hometeam.Rows(playercount).Cells(0).Value = "G" And Hometeam.Rows(playercount).Cells(3).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Homestats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Homestats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Rows(playercount).Cells(10).Value) > CInt(Hometeam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            FOUNDITWITHC = threepercentge
                        End If
                        playercount += 1
                    Loop
                    playercount = 0
                    FOUNDITWITHC = 0
                End If
                If ballhandler = shooter Then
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
                time = time - slow_setup
                Dim playercount2 As Integer = 0
                playercount2 = 0
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_setup
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_setup
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                ' Worked test: 42 at level 2 with press3modifer -5 allows Diceroll2 up to 42 + 10
                ' - 5 + 10 = 57.
                clockadjust()
                ' Open test, +10 with no defender.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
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
                End If
                ' A missed open three by the best shooter sets the usual three-point attempt flags
                ' before checkrebound.
                FGAresult = 1
                THREEPA = 1
                extratimeremoved = 2
                checkrebound()
                shotresult = True
            ' Contested three by the best three-point shooter on the floor.
            Case 51 To 59
                '7 -2 ccee
                Dim FOUNDITWITHC As Decimal = 0
                ' FOUNDITWITHC starts at 0 from its declaration. The home branch sets it to 0
                ' again before its own search.
                If vballboard.Visible = True Then
                    playercount = 0
                    shooter = ""
                    Do While playercount <> 12
                        If Visitorteam.Rows(playercount).Cells(3).Value <> "" And CDec(vhistory.Rows(playercount).Cells(1).Value) > FOUNDITWITHC Then
                            shooter = Visitorteam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(vhistory.Rows(playercount).Cells(1).Value)
                            If Visitorteam.Rows(playercount).Cells(0).Value = "F" And Visitorteam.Rows(playercount).Cells(3).Value = "PG" Or Visitorteam.Rows(playercount).Cells(0).Value = "C" And Visitorteam.Rows(playercount).Cells(3).Value = "PG" Or Visitorteam.Rows(playercount).Cells(0).Value = "C" And Visitorteam.Rows(playercount).Cells(3).Value = "SG" Or Visitorteam.Rows(playercount).Cells(0).Value = "G" And Visitorteam.Rows(playercount).Cells(3).Value = "PF" Or Visitorteam.Rows(playercount).Cells(0).Value = "G" And Visitorteam.Rows(playercount).Cells(3).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Visitorstats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Visitorstats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Rows(playercount).Cells(10).Value) > CInt(Visitorteam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            FOUNDITWITHC = threepercentge
                        End If
                        playercount += 1
                    Loop
                    ' playercount is reset so the defender search starts at the first home row.
                    playercount = 0
                    FOUNDITWITHC = 0
                    defender = ""
                    Do Until defender <> ""
                        ' Defender by roll: 51-53 PG, 54-56 SG, 57-59 SF. There is no PF band
                        ' here.
                        If Hometeam.Rows(playercount).Cells(3).Value = "PG" And Diceroll < 54 Or Hometeam.Rows(playercount).Cells(3).Value = "SG" And Diceroll > 53 And Diceroll < 57 Or Hometeam.Rows(playercount).Cells(3).Value = "SF" And Diceroll > 56 Then
                            defender = Hometeam.Rows(playercount).Cells(1).Value
                            ' Dpercentage comes from hhistory column 6 of the first home PG, SG or
                            ' SF matching the band.
                            Dpercentage = hhistory.Rows(playercount).Cells(6).Value
                        Else
                            playercount += 1
                        End If
                    Loop
                Else
                    FOUNDITWITHC = 0
                    playercount = 0
                    shooter = ""
                    Do While playercount <> 12
                        If Hometeam.Rows(playercount).Cells(3).Value <> "" And CDec(hhistory.Rows(playercount).Cells(1).Value) > FOUNDITWITHC Then
                            shooter = Hometeam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(hhistory.Rows(playercount).Cells(1).Value)
                            If Hometeam.Rows(playercount).Cells(0).Value = "F" And Hometeam.Rows(playercount).Cells(3).Value = "PG" Or Hometeam.Rows(playercount).Cells(0).Value = "C" And Hometeam.Rows(playercount).Cells(3).Value = "PG" Or Hometeam.Rows(playercount).Cells(0).Value = "C" And Hometeam.Rows(playercount).Cells(3).Value = "SG" Or Hometeam.Rows(playercount).Cells(0).Value = "G" And Hometeam.Rows(playercount).Cells(3).Value = "PF" Or Hometeam.Rows(playercount).Cells(0).Value = "G" And Hometeam.Rows(playercount).Cells(3).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Homestats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Homestats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Rows(playercount).Cells(10).Value) > CInt(Hometeam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            FOUNDITWITHC = threepercentge
                        End If
                        playercount += 1
                    Loop
                    playercount = 0
                    FOUNDITWITHC = 0
                    defender = ""
                    Do Until defender <> ""
                        ' For a home shooter, the same three bands pick a visitor defender.
                        If Visitorteam.Rows(playercount).Cells(3).Value = "PG" And Diceroll < 54 Or Visitorteam.Rows(playercount).Cells(3).Value = "SG" And Diceroll > 53 And Diceroll < 57 Or Visitorteam.Rows(playercount).Cells(3).Value = "SF" And Diceroll > 56 Then
                            defender = Visitorteam.Rows(playercount).Cells(1).Value
                            Dpercentage = vhistory.Rows(playercount).Cells(6).Value
                        Else
                            playercount += 1
                        End If
                    Loop
                End If
                If ballhandler = shooter Then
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
                time = time - slow_setup
                Dim playercount2 As Integer = 0
                playercount2 = 0
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_setup
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_setup
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                ' Worked test: 40 at level 0, with press3modifer 0 and Dpercentage 12, makes on
                ' Diceroll2 of 28 or less.
                clockadjust()
                ' Contested test with the defender's Dpercentage subtracted.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then
                    '-MADE 3 NORMAL PERCENTAGE
                    '============================================================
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
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 3
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub
                End If
                FGAresult = 1
                THREEPA = 1
                extratimeremoved = 2
                checkrebound()
                ' The miss path matches the other contested threes.
                shotresult = True
            ' Open three by the best three-point shooter; the shot roll is replaced below.
            Case 60 To 61
                '8 -2 ccee
                Dim FOUNDITWITHC As Decimal = 0
                ' Rolls 60 and 61 never arrive at levels -20 to -1, and no level remap sends a
                ' roll here.
                FOUNDITWITHC = 0
                If vballboard.Visible = True Then
                    playercount = 0
                    shooter = ""
                    Do While playercount <> 12
                        If Visitorteam.Rows(playercount).Cells(3).Value <> "" And CDec(vhistory.Rows(playercount).Cells(1).Value) > FOUNDITWITHC Then
                            shooter = Visitorteam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(vhistory.Rows(playercount).Cells(1).Value)
                            If Visitorteam.Rows(playercount).Cells(0).Value = "F" And Visitorteam.Rows(playercount).Cells(3).Value = "PG" Or Visitorteam.Rows(playercount).Cells(0).Value = "C" And Visitorteam.Rows(playercount).Cells(3).Value = "PG" Or Visitorteam.Rows(playercount).Cells(0).Value = "C" And Visitorteam.Rows(playercount).Cells(3).Value = "SG" Or Visitorteam.Rows(playercount).Cells(0).Value = "G" And Visitorteam.Rows(playercount).Cells(3).Value = "PF" Or Visitorteam.Rows(playercount).Cells(0).Value = "G" And Visitorteam.Rows(playercount).Cells(3).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Visitorstats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Visitorstats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Rows(playercount).Cells(10).Value) > CInt(Visitorteam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            ' As in 45-50, the bar becomes this player's adjusted percentage.
                            FOUNDITWITHC = threepercentge
                        End If
                        playercount += 1
                    Loop
                    playercount = 0
                    FOUNDITWITHC = 0
                Else
                    playercount = 0
                    shooter = ""
                    Do While playercount <> 12
                        If Hometeam.Rows(playercount).Cells(3).Value <> "" And CDec(hhistory.Rows(playercount).Cells(1).Value) > FOUNDITWITHC Then
                            shooter = Hometeam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(hhistory.Rows(playercount).Cells(1).Value)
                            If Hometeam.Rows(playercount).Cells(0).Value = "F" And Hometeam.Rows(playercount).Cells(3).Value = "PG" Or Hometeam.Rows(playercount).Cells(0).Value = "C" And Hometeam.Rows(playercount).Cells(3).Value = "PG" Or Hometeam.Rows(playercount).Cells(0).Value = "C" And Hometeam.Rows(playercount).Cells(3).Value = "SG" Or Hometeam.Rows(playercount).Cells(0).Value = "G" And Hometeam.Rows(playercount).Cells(3).Value = "PF" Or Hometeam.Rows(playercount).Cells(0).Value = "G" And Hometeam.Rows(playercount).Cells(3).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Homestats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Homestats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Rows(playercount).Cells(10).Value) > CInt(Hometeam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            FOUNDITWITHC = threepercentge
                        End If
                        playercount += 1
                    Loop
                    playercount = 0
                    FOUNDITWITHC = 0
                End If
                If ballhandler = shooter Then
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
                ' slow_setup is charged once for both teams before the make test.
                time = time - slow_setup
                Dim playercount2 As Integer = 0
                playercount2 = 0
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_setup
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_setup
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                clockadjust()
                ' At levels -20 to -1 this case is never reached, because 60-67 is always
                ' remapped above.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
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
                End If
                FGAresult = 1
                THREEPA = 1
                extratimeremoved = 2
                ' The missed open three goes to checkrebound after the attempt flags are set.
                checkrebound()
                shotresult = True
            ' Open PG three with the open-look roll.
            Case 62
                '9 -2 ccee
                If vballboard.Visible = True Then
                    ' At levels -20 to -1 roll 62 is always remapped. This test therefore runs
                    ' with levelshotmodifier at 0, 10 or 20, or with its old value outside every
                    ' band.
                    playercount = 0
                    shooter = ""
                    Do Until shooter <> ""
                        ' The first PG in grid order shoots.
                        If Visitorteam.Rows(playercount).Cells(3).Value = "PG" Then
                            shooter = Visitorteam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(vhistory.Rows(playercount).Cells(1).Value)
                            If Visitorteam.Rows(playercount).Cells(0).Value = "C" Or Visitorteam.Rows(playercount).Cells(0).Value = "F" Then
                                threepercentge = 20
                            End If
                            If Visitorstats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Visitorstats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Rows(playercount).Cells(10).Value) > CInt(Visitorteam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            playercount += 1
                        End If
                    Loop
                    playercount = 0
                Else
                    playercount = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Hometeam.Rows(playercount).Cells(3).Value = "PG" Then
                            shooter = Hometeam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(hhistory.Rows(playercount).Cells(1).Value)
                            If Hometeam.Rows(playercount).Cells(0).Value = "C" Or Hometeam.Rows(playercount).Cells(0).Value = "F" Then
                                threepercentge = 20
                            End If
                            If Homestats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Homestats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Rows(playercount).Cells(10).Value) > CInt(Hometeam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            playercount += 1
                        End If
                    Loop
                    playercount = 0
                End If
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
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " moves the ball to " & shooter & ", who pops a wide-open three-pointer..."
                    End Select
                End If
                time = time - slow_setup
                Dim playercount2 As Integer = 0
                playercount2 = 0
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_setup
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_setup
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                clockadjust()
                ' Worked test: a C at PG set to 20, at level 1 with press3modifer 0, makes on
                ' Diceroll2 of 30 or less.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "!..."
                        Case 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the open three!..."
                        Case 3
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
                End If
                ' The miss path matches the other open threes.
                FGAresult = 1
                THREEPA = 1
                extratimeremoved = 2
                checkrebound()
                shotresult = True
            ' Open SG three with the open-look roll.
            Case 63
                '10 -2 ccee
                If vballboard.Visible = True Then
                    ' Roll 63 is never reached at levels -20 to -1, and no remap targets it.
                    playercount = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Visitorteam.Rows(playercount).Cells(3).Value = "SG" Then
                            shooter = Visitorteam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(vhistory.Rows(playercount).Cells(1).Value)
                            ' Only a C playing SG is set to 20.
                            If Visitorteam.Rows(playercount).Cells(0).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Visitorstats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Visitorstats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Rows(playercount).Cells(10).Value) > CInt(Visitorteam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            playercount += 1
                        End If
                    Loop
                    playercount = 0
                Else
                    playercount = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Hometeam.Rows(playercount).Cells(3).Value = "SG" Then
                            shooter = Hometeam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(hhistory.Rows(playercount).Cells(1).Value)
                            If Hometeam.Rows(playercount).Cells(0).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Homestats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Homestats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Rows(playercount).Cells(10).Value) > CInt(Hometeam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            playercount += 1
                        End If
                    Loop
                    playercount = 0
                End If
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
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " moves the ball to " & shooter & ", who pops a wide-open three-pointer..."
                    End Select
                End If
                time = time - slow_setup
                Dim playercount2 As Integer = 0
                playercount2 = 0
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_setup
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_setup
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                clockadjust()
                ' Worked test: 34 at level 2 with press3modifer 0 makes on Diceroll2 of 54 or
                ' less.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "!..."
                        Case 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the open three!..."
                        Case 3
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
                End If
                FGAresult = 1
                THREEPA = 1
                extratimeremoved = 2
                ' A missed open SG three goes to checkrebound.
                checkrebound()
                shotresult = True
            ' Open PG three with the normal shot roll; 65 from the level remaps lands here.
            Case 64 To 67
                '11 -2 ccee
                If vballboard.Visible = True Then
                    ' Levels 2 and up send many contested PG rolls to 65, so this case fires more
                    ' often at high levels.
                    playercount = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Visitorteam.Rows(playercount).Cells(3).Value = "PG" Then
                            shooter = Visitorteam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(vhistory.Rows(playercount).Cells(1).Value)
                            If Visitorteam.Rows(playercount).Cells(0).Value = "C" Or Visitorteam.Rows(playercount).Cells(0).Value = "F" Then
                                threepercentge = 20
                            End If
                            If Visitorstats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Visitorstats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Rows(playercount).Cells(10).Value) > CInt(Visitorteam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            playercount += 1
                        End If
                    Loop
                    playercount = 0
                Else
                    playercount = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Hometeam.Rows(playercount).Cells(3).Value = "PG" Then
                            shooter = Hometeam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(hhistory.Rows(playercount).Cells(1).Value)
                            If Hometeam.Rows(playercount).Cells(0).Value = "C" Or Hometeam.Rows(playercount).Cells(0).Value = "F" Then
                                threepercentge = 20
                            End If
                            If Homestats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Homestats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Rows(playercount).Cells(10).Value) > CInt(Hometeam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            playercount += 1
                        End If
                    Loop
                    playercount = 0
                End If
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
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " moves the ball to " & shooter & ", who pops a wide-open three-pointer..."
                    End Select
                End If
                time = time - slow_setup
                Dim playercount2 As Integer = 0
                playercount2 = 0
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_setup
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_setup
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                clockadjust()
                ' Worked test: 44 at level 3 with press3modifer 0 makes on Diceroll2 of 74 or
                ' less.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "!..."
                        Case 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the open three!..."
                        Case 3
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
                End If
                FGAresult = 1
                THREEPA = 1
                extratimeremoved = 2
                ' The open PG three's miss path is the same as the others.
                checkrebound()
                shotresult = True
            ' Steal. This path writes no narration or stats itself; FCSB3 is called with FCSBid
            ' "steal".
            Case 68 To 71
                ' Steals charge slow_turnover; the other FCSB3 results charge slow_setup.
                time = time - slow_turnover
                Dim playercount2 As Integer = 0
                playercount2 = 0
                ' Both teams' on-court players get slow_turnover seconds, the same as the clock.
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_turnover
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_turnover
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                clockadjust()
                ' FCSBid is written just before FCSB3. shooter and defender are still empty from
                ' the top of the method.
                FCSBid = "steal"
                ' Nothing else runs in this method after FCSB3 returns, so the result flags stay
                ' as FCSB3 leaves them.
                FCSB3()
            Case 72 To 78
                'FCSB Ball2Floor
                time = time - slow_setup
                ' Ball2Floor charges slow_setup before FCSB3 runs with "steali".
                Dim playercount2 As Integer = 0
                playercount2 = 0
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_setup
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_setup
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                clockadjust()
                ' Ball2Floor reaches FCSB3 with FCSBid "steali", after the clock has already
                ' moved.
                FCSBid = "steali"
                FCSB3()
            ' Out of bounds is settled here in full: turnover stat, possession flip, clock and
            ' reset.
            Case 79 To 83
                ' Like the dunks, this path plays its own sound.
                SoundIs = "whistle"
                play_sound()
                ' pxprandom is 1..8. The first and last wordings (cases 0 To 1 and 8 To 9) each
                ' come up 1 time in 8; the other three come up 2 in 8.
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
                ' Refresh shows the turnover text at once, while this routine still holds the UI
                ' thread.
                pxp.Refresh()
                ' Both teams' sub controls are made visible. This path is the only one in this
                ' method that does so.
                vsubnow.Visible = True
                hsubnow.Visible = True
                If vballboard.Visible = True Then
                    playercount = 0
                    shooter = ""
                    ' shooter doubles as the loop sentinel. It is set to "turnover" once the
                    ' ballhandler's row is found and cleared right after. The ballhandler must be
                    ' a name in column 1 of Visitorteam, because the loop has no bound.
                    Do Until shooter <> ""
                        ' The turnover goes into vTO and column 8 of the ballhandler's stats row.
                        If Visitorteam.Rows(playercount).Cells(1).Value = ballhandler Then
                            vTO(playercount) = vTO(playercount) + 1
                            Visitorstats.Rows(playercount).Cells(8).Value = vTO(playercount)
                            Visitorstats.Refresh()
                            shooter = "turnover"
                        Else
                            playercount += 1
                        End If
                    Loop
                    playercount = 0
                    shooter = ""
                    ' The possession flips before the turnover time is charged. The clock and
                    ' minutes step that follows is the same for both teams either way.
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    playercount = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Hometeam.Rows(playercount).Cells(1).Value = ballhandler Then
                            hTO(playercount) = hTO(playercount) + 1
                            Homestats.Rows(playercount).Cells(8).Value = hTO(playercount)
                            Homestats.Refresh()
                            shooter = "turnover"
                        Else
                            playercount += 1
                        End If
                    Loop
                    playercount = 0
                    shooter = ""
                    ' A home turnover hands the ball to the visitors.
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If
                ' Turnover time for this path is slow_turnover.
                time = time - slow_turnover
                Dim playercount2 As Integer = 0
                playercount2 = 0
                ' Both teams' on-court players get slow_turnover seconds after the flip.
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_turnover
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_turnover
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                ' clockadjust runs after the flip and before the reset.
                clockadjust()
                ' Clears the same per-possession state as the dunk paths, since this possession
                ' ends here too.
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
                ' This path returns with shotresult False, like the dunks.
                Exit Sub
            ' Foul result after slow_setup; FCSB3 runs with "fouli".
            Case 84 To 89
                ' Foul rolls 84-89 charge slow_setup, unlike the steal path.
                time = time - slow_setup
                Dim playercount2 As Integer = 0
                playercount2 = 0
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_setup
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_setup
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                clockadjust()
                ' "fouli" is the id for this foul range.
                FCSBid = "fouli"
                FCSB3()
            ' Open PG three with the normal shot roll.
            Case 90 To 92
                '12 -2 ccee
                If vballboard.Visible = True Then
                    ' Rolls 90-92 are never reached at levels -20 to -1, because they are always
                    ' remapped to contested threes.
                    playercount = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Visitorteam.Rows(playercount).Cells(3).Value = "PG" Then
                            shooter = Visitorteam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(vhistory.Rows(playercount).Cells(1).Value)
                            If Visitorteam.Rows(playercount).Cells(0).Value = "C" Or Visitorteam.Rows(playercount).Cells(0).Value = "F" Then
                                threepercentge = 20
                            End If
                            If Visitorstats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Visitorstats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Rows(playercount).Cells(10).Value) > CInt(Visitorteam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            playercount += 1
                        End If
                    Loop
                    playercount = 0
                Else
                    playercount = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Hometeam.Rows(playercount).Cells(3).Value = "PG" Then
                            shooter = Hometeam.Rows(playercount).Cells(1).Value
                            threepercentge = CInt(hhistory.Rows(playercount).Cells(1).Value)
                            If Hometeam.Rows(playercount).Cells(0).Value = "C" Or Hometeam.Rows(playercount).Cells(0).Value = "F" Then
                                threepercentge = 20
                            End If
                            If Homestats.Rows(playercount).Cells(0).Style.ForeColor = Color.Red Or Homestats.Rows(playercount).Cells(10).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Rows(playercount).Cells(10).Value) > CInt(Hometeam.Rows(playercount).Cells(2).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            playercount += 1
                        End If
                    Loop
                    playercount = 0
                End If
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
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " moves the ball to " & shooter & ", who pops a wide-open three-pointer..."
                    End Select
                End If
                time = time - slow_setup
                Dim playercount2 As Integer = 0
                playercount2 = 0
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_setup
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_setup
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                clockadjust()
                ' Worked test: 36 at level 2 with press3modifer 0 makes on Diceroll2 of 56 or
                ' less.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "!..."
                        Case 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the open three!..."
                        Case 3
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
                End If
                FGAresult = 1
                THREEPA = 1
                extratimeremoved = 2
                ' The miss path is the same as for the other open threes.
                checkrebound()
                shotresult = True
            ' Block result after slow_setup; FCSB3 runs with "blocki".
            Case 93 To 95
                'FCSB BLOCK
                time = time - slow_setup
                Dim playercount2 As Integer = 0
                playercount2 = 0
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_setup
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_setup
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                clockadjust()
                ' "blocki" is the id for block rolls 93-95.
                FCSBid = "blocki"
                FCSB3()
            ' Block result after slow_setup; FCSB3 runs with "block". 97 from the lowest level
            ' remap lands here.
            Case 96 To 98
                time = time - slow_setup
                Dim playercount2 As Integer = 0
                playercount2 = 0
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_setup
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_setup
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                clockadjust()
                ' "block" is the id for rolls 96-98, including the remapped 97.
                FCSBid = "block"
                FCSB3()
            ' Foul result after slow_setup. This range covers the top of the 1..110 hot-spot
            ' reroll.
            Case 99 To 111
                time = time - slow_setup
                Dim playercount2 As Integer = 0
                playercount2 = 0
                Do Until playercount2 = 12
                    If Visitorteam.Rows(playercount2).Cells(3).Value <> "" Then
                        vseconds(playercount2) = vseconds(playercount2) + slow_setup
                        vminutes(playercount2) = Math.Ceiling(vseconds(playercount2) / 60)
                        Visitorstats.Rows(playercount2).Cells(0).Value = vminutes(playercount2)
                    End If
                    If Hometeam.Rows(playercount2).Cells(3).Value <> "" Then
                        hseconds(playercount2) = hseconds(playercount2) + slow_setup
                        hminutes(playercount2) = Math.Ceiling(hseconds(playercount2) / 60)
                        Homestats.Rows(playercount2).Cells(0).Value = hminutes(playercount2)
                    End If
                    playercount2 += 1
                Loop
                clockadjust()
                ' "foul" is the id for rolls 99-111, the top of the hot-spot reroll.
                FCSBid = "foul"
                FCSB3()
        End Select
        '--------------------------------------------------------
    End Sub
End Class
