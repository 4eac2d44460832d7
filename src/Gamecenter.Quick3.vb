Partial Public Class Gamecenter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resolves one quick-three possession from Diceroll. vballboard.Visible marks the visitors as
    ''' the side with the ball, and each team-specific step has a mirrored branch that reads the
    ''' home grids otherwise. First, Diceroll may be re-rolled from the ballhandler's column 8
    ''' rating. Then it is shifted by the level of the side with the ball. The final value picks the
    ''' outcome: dunks (-2, -1), contested threes (1-27, 51-59), long twos (35-41), open threes
    ''' (60-63), or a turnover, steal, charge, foul or block. Shot outcomes only record their result
    ''' in fields. Dunks and out-of-bounds turnovers apply score, box score and the possession
    ''' change themselves.
    ''' </summary>
    Sub playcall_quick3()
        ' shooter and defender are cleared at the start. Outcomes that never pick a defender (60
        ' to 63), or no player at all, then leave them empty instead of holding names from the
        ' previous call.
        Dim MAXperson As Integer = 0
        ' MAXperson, declared just above, is the row cursor for every player search in the outcome
        ' dispatch. Each search that uses it sets it to 0 before it starts, so its value when a
        ' case begins never matters. shooter is also the stop flag of the PG and SG searches and
        ' of the turnover search. Each of those searches tests it for empty and clears it first.
        shooter = ""
        defender = ""
        ' In the visitor branch the reads are Visitorteam, vhistory, vlevel and hdefense. In the
        ' home branch they are Hometeam, hhistory, hlevel and Vdefense. Nothing between here and
        ' the outcome dispatch changes vballboard.Visible, so the dispatch takes the same side as
        ' this test.
        If vballboard.Visible = True Then
            ' Decimal keeps a fractional rating whole, so 6.5 passes the above-6 test below and
            ' exactly 6 does not. After the walk, the variable holds column 8 of the ballhandler's
            ' own row, because the walk stops on that row.
            Dim Boardballhandlerchecker As Decimal = 0
            Dim nobodyaskinghere As Integer = 0
            ' numberahere starts empty. When ballhandler is also empty, the While test is false at
            ' once and the walk is skipped. The rating then stays 0, and 0 is not above 4, so no
            ' re-roll can happen for an empty ballhandler.
            Dim numberahere As String = ""
            ' Walks Visitorteam until column 1 equals ballhandler and reads vhistory column 8 from
            ' the same row. The kept value belongs to the matching row because it is read before
            ' the comparison. ballhandler must appear in column 1, otherwise the index passes the
            ' last row and the grid throws.
            While numberahere <> ballhandler
                numberahere = Visitorteam.Item(1, nobodyaskinghere).Value
                Boardballhandlerchecker = vhistory.Item(8, nobodyaskinghere).Value
                If numberahere <> ballhandler Then
                    ' The index moves only on a mismatch, so on the matching pass it stays on the
                    ' ballhandler's row. Only the rating read on that pass is used after the loop.
                    ' The index itself is not read again in this branch.
                    nobodyaskinghere = nobodyaskinghere + 1
                End If
            End While
            ' Defensive re-roll. Only the turnover and steal bands qualify: 42-50, 64-71, 78-80
            ' and 90-92. With a ballhandler rating above 6, Diceroll is replaced half the time
            ' (defendthethree 1-5 out of 1-10). Above 4 up to 6, it is replaced 3 times in 10. At
            ' 4 or less it is never replaced. The new value is 1 to 110, so it can land in a bad
            ' band again, or in 99-110, which runs the foul outcome. This runs before the level
            ' step, so a re-rolled value is still shifted by the level.
            If (Diceroll > 41 And Diceroll < 51) Or (Diceroll > 63 And Diceroll < 72) Or (Diceroll > 77 And Diceroll < 81) Or (Diceroll > 89 And Diceroll < 93) Then
                ' Dice.Next(1, 11) returns 1 to 10. This draw is taken only when Diceroll sits in
                ' a giveaway band, so shot rolls do not consume it. The later draws from Dice in
                ' this call are taken in a different order for shot rolls than for giveaway rolls.
                Dim defendthethree As Integer = Dice.Next(1, 11)
                ' Worked case: a rating of 7 with defendthethree 4 replaces Diceroll, and the same
                ' 7 with defendthethree 6 keeps it. A rating of exactly 6 fails this test and
                ' falls to the ElseIf, where only draws 1, 2 and 3 replace the roll.
                If Boardballhandlerchecker > 6 Then
                    If defendthethree <= 5 Then
                        ' The replacement is drawn once and never re-tested here. Landing in 42-50
                        ' again keeps the turnover. Values 1-27 and 35-63 give a shot, 28-34 and
                        ' 72-77 a charge, 84-89 the fouli outcome, and 93-98 a block.
                        Diceroll = Dice.Next(1, 111)
                    End If
                ElseIf Boardballhandlerchecker > 4 Then
                    ' Example: a rating of 5 replaces a giveaway roll when defendthethree is 1, 2
                    ' or 3, so a 68 steal survives 7 times in 10. The 0 left by an empty
                    ' ballhandler skips both tests.
                    If defendthethree <= 3 Then
                        Diceroll = Dice.Next(1, 111)
                    End If
                End If
            End If
            ' dorebnd is 1 to 100. The Case ranges below that start at 0 or end at 101 only ever
            ' see 1 or 100 at that edge.
            Dim dorebnd As Integer = Dice.Next(1, 101)
            ' Level step keyed on vlevel, the level of the side with the ball in this branch. It
            ' sets levelshotmodifier, which is added to every shot's make threshold below, and may
            ' move Diceroll into a better or worse band. Levels outside -20 to 30 match no case,
            ' so levelshotmodifier keeps whatever value it held before this call.
            Select Case vlevel
                ' The ranges are contiguous and do not overlap. For any whole vlevel from -20 to
                ' 30, exactly one level rule runs and exactly one value is written to
                ' levelshotmodifier.
                Case -20 To -3
                    ' Worked thresholds at these levels with press3modifer 0: a contested three
                    ' rated 40 against a defender at 10 needs Diceroll2 at or under 40 - 30 - 10 =
                    ' 0. A long two rated 45 needs 45 - 30 + 10 = 25 or less. An open three rated
                    ' 40 needs 40 - 30 + 10 = 20 or less.
                    levelshotmodifier = -30
                    ' Good looks for a weak side (long twos 35-41, open threes 60-63) become
                    ' contested threes. The targets cover every defender slot. 3, 6, 9 and 12 pick
                    ' the PG, SG, SF and PF defender in the 1-12 case. 18, 21, 24 and 27 do the
                    ' same in 16-27. 53, 56 and 59 pick PG, SG and SF in 51-59. 15 goes to 13-15,
                    ' which always uses the PF.
                    If (Diceroll >= 35 And Diceroll <= 41) Or (Diceroll >= 60 And Diceroll <= 63) Then
                        ' Only rolls already in 35-41 or 60-63 reach this table, so it only turns
                        ' a good look into a contested three. Summed over the slices, the
                        ' downgraded shot goes to the on-court PG 39 times in 100 (3, 6, 9, 12)
                        ' and the SG 35 times (18, 21, 24, 27). The best-shooter search gets it 26
                        ' times: 5 through 15 and 21 through 53, 56 and 59.
                        Select Case dorebnd
                            ' Band sizes out of 100: 1-9 is 9, 50-55 is 6, 56-60 is 5, 61-69 is 9,
                            ' 90-94 is 5, 95-100 is 6, and the rest are 10 each. So a contested PG
                            ' three at 3 comes up 9 times in 100.
                            Case 0 To 9
                                Diceroll = 3
                            Case 10 To 19
                                Diceroll = 6
                            Case 20 To 29
                                Diceroll = 9
                            Case 30 To 39
                                Diceroll = 12
                            Case 40 To 49
                                ' 18, 21, 24 and 27 all run the 16-27 case, so the on-court SG
                                ' always shoots these four slices. Only the guarding slot changes
                                ' across them: PG, SG, SF, then PF. Dpercentage therefore depends
                                ' on which defender the slice picks.
                                Diceroll = 18
                            Case 50 To 55
                                Diceroll = 21
                            Case 56 To 60
                                ' 15 sends this slice to the best-shooter search, not the PG or SG
                                ' slot. The side's strongest three-point rating still gets this
                                ' downgraded look, but it is shot over the defending PF's column
                                ' 6.
                                Diceroll = 15
                            Case 61 To 69
                                Diceroll = 24
                            Case 70 To 79
                                Diceroll = 27
                            Case 80 To 89
                                ' 53 is the last value in the PG-defended part of 51-59. The
                                ' best-shooter search takes the shot, and the defending PG
                                ' supplies Dpercentage.
                                Diceroll = 53
                            Case 90 To 94
                                Diceroll = 56
                            Case 95 To 101
                                ' 59 sits in the SF-defended part of 51-59. Values 56 and 59
                                ' together take 11 of the 100 dorebnd values.
                                Diceroll = 59
                        End Select
                    ElseIf (Diceroll >= 1 And Diceroll <= 27) Or (Diceroll >= 51 And Diceroll <= 59) Then
                        ' Here a contested roll becomes 46, an out-of-bounds turnover in 42-50,
                        ' for dorebnd 1-20. It becomes 69, a steal in 64-71, for 21-40, and 97, a
                        ' block in 93-98, for 41-60. So 60 in 100 contested shots at these levels
                        ' are never taken. The ElseIf keeps a look that was just downgraded above
                        ' from being tested again in the same call.
                        Select Case dorebnd
                            Case 0 To 20
                                Diceroll = 46
                            Case 21 To 40
                                Diceroll = 69
                            Case 41 To 60
                                Diceroll = 97
                            ' dorebnd 61 to 100 are 40 values that match this empty case. The
                            ' contested roll keeps its original value, so the shooter and the
                            ' defender slot are those of the first roll.
                            Case 61 To 101

                        End Select
                    End If
                ' Levels -2 and -1 take 20 or 10 off the thresholds and downgrade good looks with
                ' the same table as the lowest levels. They never turn a contested shot into a
                ' giveaway.
                Case -2 To -1
                    ' Worked threshold with press3modifer 0: at -2 an open three rated 40 needs
                    ' Diceroll2 at or under 40 - 20 + 10 = 30. At -1 the same shot needs 40 or
                    ' less. A long two rated 45 needs 35 at -2 and 45 at -1.
                    If vlevel = -2 Then
                        levelshotmodifier = -20
                    Else
                        levelshotmodifier = -10
                    End If
                    ' Giveaway rolls also pass through unchanged at these two levels. Only levels
                    ' 1 and up lift them, and only -20 to -3 creates new giveaways.
                    If (Diceroll >= 35 And Diceroll <= 41) Or (Diceroll >= 60 And Diceroll <= 63) Then
                        Select Case dorebnd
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
                            Case 50 To 55
                                Diceroll = 21
                            Case 56 To 60
                                Diceroll = 15
                            Case 61 To 69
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
                ' Level 0 is neutral: no modifier, and Diceroll stands as rolled.
                Case 0
                    ' With the modifier at 0, thresholds are the raw figures. A contested three
                    ' rated 40 against a defender at 10 with press3modifer 0 needs Diceroll2 at or
                    ' under 30. A long two rated 45 needs 55 or less because of its flat +10.
                    levelshotmodifier = 0
                Case 1
                    ' Level 1 shares the zero modifier of level 0. Its only effect is the rescue
                    ' below, and contested threes and long twos are left alone.
                    levelshotmodifier = 0
                    ' Level 1 rescues bad outcomes half the time (dorebnd 1-50) by turning them
                    ' into 60, an open three. The bad bands are out-of-bounds 42-50 and 81-83,
                    ' steals 64-71, 78-80 and 90-92, and blocks 93-98. Charges 72-77 are not
                    ' included. When hdefense has index 1 selected, 11, 22 and so on up to 99,
                    ' plus 100, qualify as well. That adds charges, fouls and some contested
                    ' threes.
                    If (Diceroll >= 42 And Diceroll <= 50) Or (Diceroll >= 64 And Diceroll <= 71) Or (Diceroll >= 78 And Diceroll <= 83) Or (Diceroll >= 90 And Diceroll <= 98) Or (hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        ' Example with hdefense at index 1: a rolled 33, normally a charge,
                        ' becomes an open three at 60 when dorebnd is 1 to 50. Rolls 28-32 and 34
                        ' stay charges, because the list names only multiples of 11 up to 99, plus
                        ' 100. Without that index, a roll of 88 stays with the fouli outcome.
                        If dorebnd <= 50 Then
                            ' 60 lands in Case 60 To 61, the best-shooter open three. Its make
                            ' test adds 10 and subtracts no defender figure, so a rescued giveaway
                            ' becomes one of the easiest shots in the table.
                            Diceroll = 60
                        End If
                    End If
                Case 2
                    ' Level 2 adds 10 to every make threshold. Bad outcomes become an open three
                    ' 75 times in 100. Contested shots upgrade half the time: PG threes 1-12 go to
                    ' 62 (PG open three), SG threes 16-27 go to 63 (SG open three), and
                    ' best-shooter threes 13-15 and 51-59 go to 60. Long twos 35-41 and open
                    ' threes are left alone.
                    levelshotmodifier = 10
                    ' With hdefense at index 1, this first test also catches 11, 22 and 55. Those
                    ' contested threes then go to 60 at 75 in 100, instead of taking the 50 in 100
                    ' lifts to 62, 63 or 60 further down. 44 and 66 are giveaway rolls either way.
                    If (Diceroll >= 42 And Diceroll <= 50) Or (Diceroll >= 64 And Diceroll <= 71) Or (Diceroll >= 78 And Diceroll <= 83) Or (Diceroll >= 90 And Diceroll <= 98) Or (hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        ' Worked case: a steal roll of 68 with dorebnd 75 becomes 60, while the
                        ' same roll with dorebnd 76 stays a steal. So 25 in 100 bad rolls still
                        ' stand at level 2.
                        If dorebnd <= 75 Then
                            Diceroll = 60
                        End If
                    ElseIf Diceroll >= 1 And Diceroll <= 12 Then
                        If dorebnd <= 50 Then
                            Diceroll = 62
                        End If
                    ElseIf Diceroll >= 16 And Diceroll <= 27 Then
                        ' 63 searches the SG slot with the same C-only 20 rule as 16-27. The
                        ' shooter stays the same, and only the make test changes from minus
                        ' Dpercentage to plus 10.
                        If dorebnd <= 50 Then
                            Diceroll = 63
                        End If
                    ElseIf (Diceroll >= 13 And Diceroll <= 15) Or (Diceroll >= 51 And Diceroll <= 59) Then
                        ' 13-15 and 51-59 already use the best-shooter search, and 60 uses it too.
                        ' The lift changes only the make test, from minus the defender's column 6
                        ' to plus 10.
                        If dorebnd <= 50 Then
                            Diceroll = 60
                        End If
                    End If
                ' The ranges and their order match level 2 exactly. Only the modifier of 20 and
                ' the 90 in 100 chance differ, so any change to the lifted bands or targets has to
                ' be made in both cases and in both branches.
                Case 3 To 30
                    ' Levels 3 to 30 add 20 and use the level 2 mapping, at 90 in 100 for every
                    ' branch.
                    levelshotmodifier = 20
                    If (Diceroll >= 42 And Diceroll <= 50) Or (Diceroll >= 64 And Diceroll <= 71) Or (Diceroll >= 78 And Diceroll <= 83) Or (Diceroll >= 90 And Diceroll <= 98) Or (hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        ' With 10 in 100 bad rolls left standing, a side at level 3 or higher
                        ' still sees an occasional turnover, steal, block or foul from a giveaway
                        ' roll.
                        If dorebnd <= 90 Then
                            Diceroll = 60
                        End If
                    ElseIf Diceroll >= 1 And Diceroll <= 12 Then
                        ' Worked case at level 3 with press3modifer 0: a contested PG three rated
                        ' 40 against a defender at 10 needs 40 + 20 - 10 = 50 or less. Lifted to
                        ' 62, it needs 40 + 20 + 10 = 70 or less.
                        If dorebnd <= 90 Then
                            Diceroll = 62
                        End If
                    ElseIf Diceroll >= 16 And Diceroll <= 27 Then
                        If dorebnd <= 90 Then
                            Diceroll = 63
                        End If
                    ElseIf (Diceroll >= 13 And Diceroll <= 15) Or (Diceroll >= 51 And Diceroll <= 59) Then
                        If dorebnd <= 90 Then
                            Diceroll = 60
                        End If
                    End If
            End Select
        Else
            ' Home mirror of the visitor branch. ballhandler is looked up in Hometeam and
            ' hhistory, and hlevel drives the level step. Any change to a table or a probability
            ' here has to be copied to the visitor branch to keep both sides alike.
            Dim Boardballhandlerchecker As Decimal = 0
            Dim nobodyaskinghere As Integer = 0
            Dim numberahere As String = ""
            ' An empty ballhandler skips this walk as well, which leaves the rating at 0 and the
            ' re-roll off. Otherwise ballhandler has to be a name in Hometeam column 1 for the
            ' walk to stop.
            While numberahere <> ballhandler
                numberahere = Hometeam.Item(1, nobodyaskinghere).Value
                Boardballhandlerchecker = hhistory.Item(8, nobodyaskinghere).Value
                If numberahere <> ballhandler Then
                    ' The index moves only on a mismatch, so the pass that finds the name ends
                    ' with the rating from that same row.
                    nobodyaskinghere = nobodyaskinghere + 1
                End If
            End While
            ' Same defensive re-roll as the visitor branch, using the ballhandler's column 8 in
            ' hhistory.
            If (Diceroll > 41 And Diceroll < 51) Or (Diceroll > 63 And Diceroll < 72) Or (Diceroll > 77 And Diceroll < 81) Or (Diceroll > 89 And Diceroll < 93) Then
                ' Same 1 to 10 draw and the same cut-offs as the visitor side. A home ballhandler
                ' rated 7 replaces a giveaway roll 5 times in 10, and one rated 5 replaces it 3
                ' times in 10.
                Dim defendthethree As Integer = Dice.Next(1, 11)
                If Boardballhandlerchecker > 6 Then
                    If defendthethree <= 5 Then
                        ' The new value is again 1 to 110 and is not re-tested, so it can land in
                        ' a giveaway band, a shot, a charge, or the foul band 99-110.
                        Diceroll = Dice.Next(1, 111)
                    End If
                ElseIf Boardballhandlerchecker > 4 Then
                    If defendthethree <= 3 Then
                        Diceroll = Dice.Next(1, 111)
                    End If
                End If
            End If
            ' One draw per call, shared by whichever level rule runs below. It is drawn even at
            ' level 0, where no rule reads it.
            Dim dorebnd As Integer = Dice.Next(1, 101)
            ' hlevel is the level of the home side, which has the ball in this branch.
            Select Case hlevel
                Case -20 To -3
                    ' Home weak-side modifier, the same -30 the visitor table uses. A contested
                    ' three rated 40 against a defender at 10 needs Diceroll2 at or under 0.
                    levelshotmodifier = -30
                    ' The downgrade table below matches the visitor table value for value. A weak
                    ' home side's good looks go to the PG 39 times in 100, the SG 35, and the best
                    ' shooter 26.
                    If (Diceroll >= 35 And Diceroll <= 41) Or (Diceroll >= 60 And Diceroll <= 63) Then
                        Select Case dorebnd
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
                            Case 50 To 55
                                Diceroll = 21
                            Case 56 To 60
                                Diceroll = 15
                            Case 61 To 69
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
                    ElseIf (Diceroll >= 1 And Diceroll <= 27) Or (Diceroll >= 51 And Diceroll <= 59) Then
                        ' Same giveaway split as the visitor branch: 1-20 turnover, 21-40 steal,
                        ' 41-60 block, otherwise the shot stands.
                        Select Case dorebnd
                            Case 0 To 20
                                Diceroll = 46
                            Case 21 To 40
                                Diceroll = 69
                            Case 41 To 60
                                Diceroll = 97
                            ' dorebnd 61 to 100 leave the contested home roll as it was, so 40 in
                            ' 100 contested shots are still taken at these levels.
                            Case 61 To 101

                        End Select
                    End If
                Case -2 To -1
                    ' Home levels -2 and -1 give -20 and -10. For example, a long two rated 45
                    ' needs 35 or less at -2 and 45 or less at -1.
                    If hlevel = -2 Then
                        levelshotmodifier = -20
                    Else
                        levelshotmodifier = -10
                    End If
                    ' Giveaway rolls are left alone at these levels, as in the visitor branch.
                    ' Only the good looks are downgraded.
                    If (Diceroll >= 35 And Diceroll <= 41) Or (Diceroll >= 60 And Diceroll <= 63) Then
                        Select Case dorebnd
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
                            Case 50 To 55
                                Diceroll = 21
                            Case 56 To 60
                                Diceroll = 15
                            Case 61 To 69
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
                    ' Level 0 for the home side: no modifier, and the roll stands.
                    levelshotmodifier = 0
                Case 1
                    ' Level 1 keeps the modifier at 0 for the home side too, so the rescue below
                    ' is its only effect.
                    levelshotmodifier = 0
                    ' Vdefense at index 1 widens the home rescue in the same way hdefense widens
                    ' the visitor rescue: 11, 22, 33, 44, 55, 66, 77, 88, 99 and 100. So a rolled
                    ' 77 charge can become an open three here.
                    If (Diceroll >= 42 And Diceroll <= 50) Or (Diceroll >= 64 And Diceroll <= 71) Or (Diceroll >= 78 And Diceroll <= 83) Or (Diceroll >= 90 And Diceroll <= 98) Or (Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        If dorebnd <= 50 Then
                            Diceroll = 60
                        End If
                    End If
                Case 2
                    ' Level 2 for the home side: +10 on every threshold, bad rolls to 60 at 75 in
                    ' 100, and contested shots lifted at 50 in 100.
                    levelshotmodifier = 10
                    If (Diceroll >= 42 And Diceroll <= 50) Or (Diceroll >= 64 And Diceroll <= 71) Or (Diceroll >= 78 And Diceroll <= 83) Or (Diceroll >= 90 And Diceroll <= 98) Or (Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        ' Worked case: a home block roll of 95 with dorebnd 40 becomes 60, the
                        ' best-shooter open three. With dorebnd 80 it stays a block.
                        If dorebnd <= 75 Then
                            Diceroll = 60
                        End If
                    ElseIf Diceroll >= 1 And Diceroll <= 12 Then
                        ' 62 keeps the same home PG as the 1-12 case and drops the defender term,
                        ' so only the make test moves.
                        If dorebnd <= 50 Then
                            Diceroll = 62
                        End If
                    ElseIf Diceroll >= 16 And Diceroll <= 27 Then
                        ' 63 keeps the same home SG as the 16-27 case, with the C-only 20 rule.
                        If dorebnd <= 50 Then
                            Diceroll = 63
                        End If
                    ElseIf (Diceroll >= 13 And Diceroll <= 15) Or (Diceroll >= 51 And Diceroll <= 59) Then
                        ' Best-shooter rolls stay with the best-shooter search in 60, which adds
                        ' 10 in place of the defender's column 6.
                        If dorebnd <= 50 Then
                            Diceroll = 60
                        End If
                    End If
                Case 3 To 30
                    ' Levels 3 to 30 for the home side: +20 and a 90 in 100 chance in every
                    ' branch. For example, an open three rated 40 needs 40 + 20 + 0 + 10 = 70 or
                    ' less when press3modifer is 0.
                    levelshotmodifier = 20
                    If (Diceroll >= 42 And Diceroll <= 50) Or (Diceroll >= 64 And Diceroll <= 71) Or (Diceroll >= 78 And Diceroll <= 83) Or (Diceroll >= 90 And Diceroll <= 98) Or (Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        ' Ten in 100 home giveaway rolls still stand at these levels.
                        If dorebnd <= 90 Then
                            Diceroll = 60
                        End If
                    ElseIf Diceroll >= 1 And Diceroll <= 12 Then
                        If dorebnd <= 90 Then
                            Diceroll = 62
                        End If
                    ElseIf Diceroll >= 16 And Diceroll <= 27 Then
                        If dorebnd <= 90 Then
                            Diceroll = 63
                        End If
                    ElseIf (Diceroll >= 13 And Diceroll <= 15) Or (Diceroll >= 51 And Diceroll <= 59) Then
                        If dorebnd <= 90 Then
                            Diceroll = 60
                        End If
                    End If
            End Select

        End If
        ' Outcome dispatch. Every outcome runs the game clock and adds the same seconds to each
        ' on-court player. A Diceroll of 0, below -2 or above 111 matches no case, and this part
        ' changes nothing.
        Select Case Diceroll
            ' Dunk by the on-court player with the highest column 2. Neither -2 nor -1 is produced
            ' by the re-roll or the level step, so Diceroll must already hold it on entry.
            Case -2
                ' Dunks play their sound at once through play_sound. The shot cases below only set
                ' SoundIs and do not call play_sound in this method.
                SoundIs = "dunk"
                play_sound()
                ' highest starts at 0 and only rises on a strictly larger column 2. A rating of 0
                ' or below is never picked, and the row with the largest rating wins, the earlier
                ' one on a tie.
                Dim highest As Decimal = 0
                If vballboard.Visible = True Then
                    MAXperson = 0
                    shooter = ""
                    ' Twelve rows per grid are assumed here and in every clock loop. A row counts
                    ' as on court when column 3 is not empty. The test is a strict greater-than
                    ' against a start of 0, so ties keep the earlier row. If no on-court row is
                    ' above 0, shooter stays empty.
                    Do Until MAXperson = 12
                        ' Example: on-court column 2 ratings of 12, 18 and 18 in rows 2, 5 and 9
                        ' pick row 5. Row 9 ties at 18 and is passed over.
                        If Visitorteam.Item(3, MAXperson).Value <> "" And Visitorteam.Item(2, MAXperson).Value > highest Then
                            shooter = Visitorteam.Item(1, MAXperson).Value
                            highest = Visitorteam.Item(2, MAXperson).Value
                        End If
                        MAXperson = MAXperson + 1
                    Loop
                    MAXperson = 0
                    highest = 0
                Else
                    MAXperson = 0
                    shooter = ""
                    Do Until MAXperson = 12
                        ' Home dunker search: the largest Hometeam column 2 among rows with a
                        ' column 3 value, with ties going to the earlier row.
                        If Hometeam.Item(3, MAXperson).Value <> "" And Hometeam.Item(2, MAXperson).Value > highest Then
                            shooter = Hometeam.Item(1, MAXperson).Value
                            highest = Hometeam.Item(2, MAXperson).Value
                        End If
                        MAXperson = MAXperson + 1
                    Loop
                    MAXperson = 0
                    highest = 0
                End If
                ' passraconteur is the row cursor for the minutes loop and for the assist search.
                ' nobodyaskinghere and numberahere are the cursor and the found flag for the
                ' shooter search that follows.
                Dim passraconteur As Integer = 0
                Dim nobodyaskinghere As Integer = 0
                Dim numberahere As String = ""
                ' When the dunker is also the ballhandler, a solo line is written and no assist is
                ' credited below. Any other dunker gets a passing line that names ballhandler as
                ' the passer.
                If ballhandler = shooter Then
                    ' pxprandom is 1, 2 or 3, so exactly one line is written.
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
                            ' This line names ballhandler as the passer and leaves ballhandler
                            ' unchanged, so the assist search below credits that passer.
                            pxp.Text = ballhandler & " dishes inside to " & shooter & ", who SLAMS it home!"
                        Case 2
                            pxp.Text = ballhandler & " gives to " & shooter & ", who waits, gets a pick, and DUNKS it!"
                            ' Setting ballhandler to the shooter makes the later ballhandler <>
                            ' shooter tests fail, so this pass-and-pick line never credits an
                            ' assist.
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " moves the ball inside to " & shooter & ", who HAMMERS home the dunk!"
                    End Select
                End If
                ' Dunks have no make test, so Diceroll2 is set to 0.
                Diceroll2 = 0
                ' A dunk takes 6 seconds. Every on-court player on both sides gets the same 6
                ' seconds, and clockadjust runs after both the clock and the minutes have changed.
                time = time - 6
                passraconteur = 0
                passraconteur = 0
                ' One pass over rows 0 to 11 updates both grids, so row 5 of Visitorteam and row 5
                ' of Hometeam are handled in the same iteration.
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        ' vseconds holds each visitor row's seconds for the whole game. Example:
                        ' 114 + 6 = 120 shows 2 minutes, and the next possession, bringing it to
                        ' 124, shows 3.
                        vseconds(passraconteur) = vseconds(passraconteur) + 6
                        ' Minutes are rounded up: 61 seconds shows 2, and a player's first 6
                        ' seconds already show 1.
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        ' Visitorstats column 0 is the minutes cell. Its Red colour, when set,
                        ' halves the player's shooting figure in the shot cases.
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        ' Home rows accumulate in hseconds and hminutes the same way, whichever
                        ' side scored.
                        hseconds(passraconteur) = hseconds(passraconteur) + 6
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                clockadjust()


                numberahere = ""
                nobodyaskinghere = 0
                ' The scoring side is read again from vballboard.Visible, which this case has not
                ' changed yet. The swap happens only after the score and the assist are written.
                If vballboard.Visible = True Then

                    numberahere = ""
                    nobodyaskinghere = 0
                    ' Finds the shooter's row by name. If shooter is empty or absent from column
                    ' 1, the loop runs past the last row and the grid throws.
                    While numberahere = ""
                        ' The shooter's row is found by name in column 1, so the points, attempts
                        ' and colours below land on that row of Visitorstats.
                        If Visitorteam.Item(1, nobodyaskinghere).Value = shooter Then
                            numberahere = "good"
                        Else
                            nobodyaskinghere = nobodyaskinghere + 1
                        End If
                    End While
                    ' numberahere is cleared again so the assist search below can reuse it as its
                    ' found flag.
                    numberahere = ""
                    ' Dunks apply their own 2 points and field goal here, unlike the shot cases.
                    vscore = vscore + 2
                    ' The scoreboard label gets the new total and is repainted at once with
                    ' Refresh.
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    ' vpoints, vFGA and vFGM are indexed by the shooter's grid row, which is the
                    ' same row index used in Visitorstats.
                    vpoints(nobodyaskinghere) = vpoints(nobodyaskinghere) + 2
                    ' A dunk counts as one field goal attempt and one make and leaves the
                    ' three-point counts alone. Column 1 moves, for example, from 4-9 to 5-10.
                    vFGA(nobodyaskinghere) = vFGA(nobodyaskinghere) + 1
                    vFGM(nobodyaskinghere) = vFGM(nobodyaskinghere) + 1
                    ' The cell gets the new total before the colour tests read it back, so the
                    ' colours reflect the points after this dunk.
                    Visitorstats.Item(10, nobodyaskinghere).Value = vpoints(nobodyaskinghere)
                    ' Points cell colours. Gold once points exceed column 2, Aqua from twice
                    ' column 2 upward. Aqua is checked second, so it overrides Gold. With 10 in
                    ' column 2, 11 points turns gold and 20 turns aqua. The shot cases read the
                    ' Aqua colour back and halve the shooter's figure, so the colour changes play,
                    ' not only display.
                    If Visitorstats.Item(10, nobodyaskinghere).Value > Visitorteam.Item(2, nobodyaskinghere).Value Then
                        Visitorstats.Item(10, nobodyaskinghere).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats.Item(10, nobodyaskinghere).Value >= Visitorteam.Item(2, nobodyaskinghere).Value * 2 Then
                        Visitorstats.Item(10, nobodyaskinghere).Style.ForeColor = Color.Aqua
                    End If
                    ' Column 1 shows made and attempted joined by a dash, so 5 makes in 10
                    ' attempts reads 5-10.
                    Visitorstats.Item(1, nobodyaskinghere).Value = vFGM(nobodyaskinghere) & "-" & vFGA(nobodyaskinghere)
                    ' The assist goes to the ballhandler's row in column 5. This relies on
                    ' ballhandler still holding the passer at this point.
                    If ballhandler <> shooter Then
                        passraconteur = 0
                        numberahere = ""
                        passraconteur = 0
                        While numberahere = ""
                            ' ballhandler must be a name in Visitorteam column 1 for this search
                            ' to stop. The first matching row gets the assist.
                            If Visitorteam.Item(1, passraconteur).Value = ballhandler Then
                                numberahere = "good"
                            Else
                                passraconteur = passraconteur + 1
                            End If
                        End While

                        numberahere = ""
                        ' vAST holds assists by row and is mirrored in Visitorstats column 5. A
                        ' passer on 3 assists goes to 4.
                        vAST(passraconteur) = vAST(passraconteur) + 1
                        Visitorstats.Item(5, passraconteur).Value = vAST(passraconteur)
                    End If

                    Visitorstats.Refresh()
                Else
                    numberahere = ""
                    nobodyaskinghere = 0
                    While numberahere = ""
                        ' Home dunker row, found by name in Hometeam column 1, for the updates to
                        ' hpoints, hFGA, hFGM and Homestats below.
                        If Hometeam.Item(1, nobodyaskinghere).Value = shooter Then
                            numberahere = "good"
                        Else
                            nobodyaskinghere = nobodyaskinghere + 1
                        End If
                    End While
                    numberahere = ""
                    ' The home score gets the 2 points, and hscoreboard is set and repainted the
                    ' same way as the visitor label.
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(nobodyaskinghere) = hpoints(nobodyaskinghere) + 2
                    hFGA(nobodyaskinghere) = hFGA(nobodyaskinghere) + 1
                    hFGM(nobodyaskinghere) = hFGM(nobodyaskinghere) + 1
                    Homestats.Item(10, nobodyaskinghere).Value = hpoints(nobodyaskinghere)
                    ' The Gold and Aqua rules on Homestats column 10 are the same as for the
                    ' visitors, measured against Hometeam column 2. With 8 there, 9 points turn
                    ' gold and 16 turn aqua.
                    If Homestats.Item(10, nobodyaskinghere).Value > Hometeam.Item(2, nobodyaskinghere).Value Then
                        Homestats.Item(10, nobodyaskinghere).Style.ForeColor = Color.Gold
                    End If
                    If Homestats.Item(10, nobodyaskinghere).Value >= Hometeam.Item(2, nobodyaskinghere).Value * 2 Then
                        Homestats.Item(10, nobodyaskinghere).Style.ForeColor = Color.Aqua
                    End If
                    ' Home field goal line in Homestats column 1, for example 2-6 after a dunk
                    ' that follows 1-5.
                    Homestats.Item(1, nobodyaskinghere).Value = hFGM(nobodyaskinghere) & "-" & hFGA(nobodyaskinghere)
                    ' Home assist, credited the same way in Homestats column 5.
                    If ballhandler <> shooter Then
                        passraconteur = 0
                        numberahere = ""
                        passraconteur = 0
                        While numberahere = ""
                            ' The home passer is found by name in Hometeam column 1, so
                            ' ballhandler has to be listed there for the search to stop.
                            If Hometeam.Item(1, passraconteur).Value = ballhandler Then
                                numberahere = "good"
                            Else
                                passraconteur = passraconteur + 1
                            End If
                        End While
                        numberahere = ""
                        ' hAST and Homestats column 5 hold the home assists by row.
                        hAST(passraconteur) = hAST(passraconteur) + 1

                        Homestats.Item(5, passraconteur).Value = hAST(passraconteur)
                    End If
                    Homestats.Refresh()
                End If
                ' Both grids are repainted again whichever side scored, since the minutes of both
                ' sides changed above.
                Visitorstats.Refresh()
                Homestats.Refresh()
                ' ballhandler is cleared only after the assist lookup has used it. The boards are
                ' swapped only after the score went to the side chosen by vballboard.Visible.
                ' Moving either step earlier credits the wrong row or the wrong side.
                ballhandler = ""
                ' Swapping the visible ball board hands possession to the other side.
                If vballboard.Visible = True Then
                    ' Hiding the scoring side's board and showing the other one is the whole
                    ' possession change for a dunk.
                    vballboard.Visible = False
                    hballboard.Visible = True

                Else
                    hballboard.Visible = False
                    vballboard.Visible = True

                End If
                ' Resets every per-possession field so the next possession starts clean. The
                ' out-of-bounds turnover cases close with the same list. levelshotmodifier,
                ' press3modifer, Diceroll and Diceroll2 are not reset.
                shotresult = False
                allowsubs = False
                ' possessionflip and clearballhandler end False here because the side and the
                ' ballhandler were already changed above. The shot cases instead set both True on
                ' a make and leave both changes undone in this method.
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
                ' extratimeremoved ends at 0 after a dunk, while every shot outcome sets it to 2.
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
            ' Same as -2, except the dunker is the on-court player with the highest column 1 in
            ' vhistory or hhistory. That is the rating used as threepercentge in the shot cases.
            Case -1

                ' The -1 dunk sound plays at once, as in -2.
                SoundIs = "dunk"
                play_sound()
                Dim highest As Decimal = 0
                If vballboard.Visible = True Then
                    MAXperson = 0
                    shooter = ""
                    Do Until MAXperson = 12
                        ' Example: on-court raw column 1 ratings of 35, 42 and 38 pick the 42.
                        ' Unlike the three-point cases, no position or fatigue adjustment is
                        ' applied, so highest stays the raw figure and the pick is a plain
                        ' maximum.
                        If Visitorteam.Item(3, MAXperson).Value <> "" And vhistory.Item(1, MAXperson).Value > highest Then
                            shooter = Visitorteam.Item(1, MAXperson).Value
                            highest = vhistory.Item(1, MAXperson).Value
                        End If
                        MAXperson = MAXperson + 1
                    Loop
                    MAXperson = 0
                    highest = 0
                Else
                    MAXperson = 0
                    shooter = ""
                    Do Until MAXperson = 12
                        ' Home -1 dunker: the largest hhistory column 1 among on-court Hometeam
                        ' rows, with ties going to the earlier row.
                        If Hometeam.Item(3, MAXperson).Value <> "" And hhistory.Item(1, MAXperson).Value > highest Then
                            shooter = Hometeam.Item(1, MAXperson).Value
                            highest = hhistory.Item(1, MAXperson).Value
                        End If
                        MAXperson = MAXperson + 1
                    Loop
                    MAXperson = 0
                    highest = 0
                End If
                Dim passraconteur As Integer = 0
                Dim nobodyaskinghere As Integer = 0
                Dim numberahere As String = ""
                ' Solo lines for a dunker who is also the ballhandler; the rest credit a pass and,
                ' except after the pick line, an assist.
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
                            ' As in the -2 case, this line makes the passer the shooter, so no
                            ' assist is credited.
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " moves the ball inside to " & shooter & ", who HAMMERS home the dunk!"
                    End Select
                End If
                ' As in -2, Diceroll2 is cleared because a dunk has no make test.
                Diceroll2 = 0
                ' The same 6 seconds as the -2 dunk come off the clock and go to every on-court
                ' row of both grids.
                time = time - 6
                passraconteur = 0
                passraconteur = 0
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        vseconds(passraconteur) = vseconds(passraconteur) + 6
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        hseconds(passraconteur) = hseconds(passraconteur) + 6
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                clockadjust()


                numberahere = ""
                nobodyaskinghere = 0
                If vballboard.Visible = True Then

                    numberahere = ""
                    nobodyaskinghere = 0
                    While numberahere = ""
                        If Visitorteam.Item(1, nobodyaskinghere).Value = shooter Then
                            numberahere = "good"
                        Else
                            nobodyaskinghere = nobodyaskinghere + 1
                        End If
                    End While
                    numberahere = ""
                    ' Same score and box-score updates as in the -2 case: 2 points, one attempt
                    ' and one make for the dunker's row.
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(nobodyaskinghere) = vpoints(nobodyaskinghere) + 2
                    vFGA(nobodyaskinghere) = vFGA(nobodyaskinghere) + 1
                    vFGM(nobodyaskinghere) = vFGM(nobodyaskinghere) + 1
                    Visitorstats.Item(10, nobodyaskinghere).Value = vpoints(nobodyaskinghere)
                    ' The same Gold and Aqua rules as in the -2 case. A dunk that pushes points to
                    ' twice column 2 turns the cell aqua and halves that player's next three-point
                    ' figure.
                    If Visitorstats.Item(10, nobodyaskinghere).Value > Visitorteam.Item(2, nobodyaskinghere).Value Then
                        Visitorstats.Item(10, nobodyaskinghere).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats.Item(10, nobodyaskinghere).Value >= Visitorteam.Item(2, nobodyaskinghere).Value * 2 Then
                        Visitorstats.Item(10, nobodyaskinghere).Style.ForeColor = Color.Aqua
                    End If
                    Visitorstats.Item(1, nobodyaskinghere).Value = vFGM(nobodyaskinghere) & "-" & vFGA(nobodyaskinghere)
                    If ballhandler <> shooter Then
                        passraconteur = 0
                        numberahere = ""
                        passraconteur = 0
                        While numberahere = ""
                            If Visitorteam.Item(1, passraconteur).Value = ballhandler Then
                                numberahere = "good"
                            Else
                                passraconteur = passraconteur + 1
                            End If
                        End While

                        numberahere = ""
                        ' The visitor passer's assist total rises by one here only when the
                        ' passing line kept ballhandler different from the dunker.
                        vAST(passraconteur) = vAST(passraconteur) + 1
                        Visitorstats.Item(5, passraconteur).Value = vAST(passraconteur)
                    End If

                    Visitorstats.Refresh()
                Else
                    numberahere = ""
                    nobodyaskinghere = 0
                    While numberahere = ""
                        If Hometeam.Item(1, nobodyaskinghere).Value = shooter Then
                            numberahere = "good"
                        Else
                            nobodyaskinghere = nobodyaskinghere + 1
                        End If
                    End While
                    numberahere = ""
                    ' Home score and dunker totals rise exactly as in the -2 home branch.
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(nobodyaskinghere) = hpoints(nobodyaskinghere) + 2
                    hFGA(nobodyaskinghere) = hFGA(nobodyaskinghere) + 1
                    hFGM(nobodyaskinghere) = hFGM(nobodyaskinghere) + 1
                    Homestats.Item(10, nobodyaskinghere).Value = hpoints(nobodyaskinghere)
                    If Homestats.Item(10, nobodyaskinghere).Value > Hometeam.Item(2, nobodyaskinghere).Value Then
                        Homestats.Item(10, nobodyaskinghere).Style.ForeColor = Color.Gold
                    End If
                    If Homestats.Item(10, nobodyaskinghere).Value >= Hometeam.Item(2, nobodyaskinghere).Value * 2 Then
                        Homestats.Item(10, nobodyaskinghere).Style.ForeColor = Color.Aqua
                    End If
                    Homestats.Item(1, nobodyaskinghere).Value = hFGM(nobodyaskinghere) & "-" & hFGA(nobodyaskinghere)
                    If ballhandler <> shooter Then
                        passraconteur = 0
                        numberahere = ""
                        passraconteur = 0
                        While numberahere = ""
                            If Hometeam.Item(1, passraconteur).Value = ballhandler Then
                                numberahere = "good"
                            Else
                                passraconteur = passraconteur + 1
                            End If
                        End While
                        numberahere = ""
                        ' Home assist by row in hAST and Homestats column 5.
                        hAST(passraconteur) = hAST(passraconteur) + 1

                        Homestats.Item(5, passraconteur).Value = hAST(passraconteur)
                    End If
                    Homestats.Refresh()
                End If
                Visitorstats.Refresh()
                Homestats.Refresh()
                ' ballhandler is cleared only after the assist search above has used it.
                ballhandler = ""
                ' The possession swap comes after the score, so the 2 points go to the side that
                ' held the ball.
                If vballboard.Visible = True Then
                    vballboard.Visible = False
                    hballboard.Visible = True

                Else
                    hballboard.Visible = False
                    vballboard.Visible = True

                End If
                ' The same per-possession reset as the -2 dunk and the out-of-bounds cases.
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
            ' Contested three by the on-court PG. A row with PG in column 3 must exist, or the
            ' search runs past the grid.
            Case 1 To 12
                ' In the visitor branch, the shooter comes from Visitorteam and vhistory, and the
                ' defender from Hometeam and hhistory.
                If vballboard.Visible = True Then
                    MAXperson = 0
                    shooter = ""
                    ' The loop stops on the first row whose column 3 is PG, so if two rows say PG,
                    ' the earlier row shoots.
                    While shooter = ""
                        If Visitorteam.Item(3, MAXperson).Value = "PG" Then
                            shooter = Visitorteam.Item(1, MAXperson).Value
                            ' threepercentge starts from column 1 of vhistory. A player listed as
                            ' C or F in column 0 who fills the PG slot shoots a flat 20 instead.
                            threepercentge = CInt(vhistory.Item(1, MAXperson).Value)
                            ' Only the listed position in column 0 matters for this test. A listed
                            ' G, or any other value, at PG keeps its column 1 rating.
                            If Visitorteam.Item(0, MAXperson).Value = "C" Or Visitorteam.Item(0, MAXperson).Value = "F" Then
                                threepercentge = 20
                            End If
                            ' Fatigue and hot-hand rules. A red minutes cell or an aqua points
                            ' cell halves the figure, so 40 becomes 20. Otherwise, points above
                            ' column 2 (the gold condition) take 10 off, so 40 becomes 30. Only
                            ' one of the two applies.
                            If Visitorstats.Item(0, MAXperson).Style.ForeColor = Color.Red Or Visitorstats.Item(10, MAXperson).Style.ForeColor = Color.Aqua Then
                                ' The flat 20 is applied first and the fatigue cut after it, so a
                                ' listed C at PG with a red minutes cell shoots at 10.
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Item(10, MAXperson).Value) > CInt(Visitorteam.Item(2, MAXperson).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            MAXperson = MAXperson + 1
                        End If
                    End While
                    MAXperson = 0
                    defender = ""
                    ' defender is the stop flag, so the first Hometeam row in the rolled slot
                    ' defends. A roll of 5 picks the first on-court SG.
                    While defender = ""
                        ' The defender slot follows the roll: 1-3 PG, 4-6 SG, 7-9 SF, 10-12 PF.
                        ' The level tables rely on this when they send a shot to 3, 6, 9 or 12.
                        ' Dpercentage is column 6 of the defender's history row. The defending
                        ' grid must have an on-court row in the chosen slot, or the search runs
                        ' past the last row.
                        If (Hometeam.Item(3, MAXperson).Value = "PG" And Diceroll < 4) Or (Hometeam.Item(3, MAXperson).Value = "SG" And Diceroll > 3 And Diceroll < 7) Or (Hometeam.Item(3, MAXperson).Value = "SF" And Diceroll > 6 And Diceroll < 10) Or (Hometeam.Item(3, MAXperson).Value = "PF" And Diceroll > 9) Then
                            defender = Hometeam.Item(1, MAXperson).Value
                            ' Dpercentage comes straight from hhistory column 6 of the defender's
                            ' row and is subtracted whole in the make test.
                            Dpercentage = hhistory.Item(6, MAXperson).Value
                        Else
                            MAXperson = MAXperson + 1
                        End If
                    End While


                Else
                    MAXperson = 0
                    shooter = ""
                    ' Home PG search: the earliest Hometeam row with PG in column 3 shoots, rated
                    ' from hhistory column 1.
                    While shooter = ""
                        If Hometeam.Item(3, MAXperson).Value = "PG" Then
                            shooter = Hometeam.Item(1, MAXperson).Value
                            threepercentge = CInt(hhistory.Item(1, MAXperson).Value)
                            ' A listed C or F in the home PG slot shoots a flat 20 before the
                            ' fatigue rules.
                            If Hometeam.Item(0, MAXperson).Value = "C" Or Hometeam.Item(0, MAXperson).Value = "F" Then
                                threepercentge = 20
                            End If
                            ' Gold and Aqua on Homestats column 10 follow the point rules shown in
                            ' the dunk cases. A home PG whose points reached twice column 2 shoots
                            ' at half.
                            If Homestats.Item(0, MAXperson).Style.ForeColor = Color.Red Or Homestats.Item(10, MAXperson).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Item(10, MAXperson).Value) > CInt(Hometeam.Item(2, MAXperson).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            MAXperson = MAXperson + 1
                        End If
                    End While
                    MAXperson = 0
                    defender = ""
                    While defender = ""
                        ' The visitor defender for a home PG three uses the same slot split: 1-3
                        ' PG, 4-6 SG, 7-9 SF, 10-12 PF. It is rated from vhistory column 6.
                        If (Visitorteam.Item(3, MAXperson).Value = "PG" And Diceroll < 4) Or (Visitorteam.Item(3, MAXperson).Value = "SG" And Diceroll > 3 And Diceroll < 7) Or (Visitorteam.Item(3, MAXperson).Value = "SF" And Diceroll > 6 And Diceroll < 10) Or (Visitorteam.Item(3, MAXperson).Value = "PF" And Diceroll > 9) Then
                            defender = Visitorteam.Item(1, MAXperson).Value
                            Dpercentage = vhistory.Item(6, MAXperson).Value
                        Else
                            MAXperson = MAXperson + 1
                        End If
                    End While
                End If
                ' ballhandler equal to shooter picks a solo line. Otherwise the line names
                ' ballhandler as the passer. Shots credit no assist in this method.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " races to the outside and jacks a three over " & defender & "..."
                        Case 2
                            pxp.Text = shooter & " quickly dribbles against " & defender & ", now he fires a three..."
                        Case 3
                            pxp.Text = shooter & " races to the corner, then puts up an off-balance three-pointer over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " passes to " & shooter & ", who quickly fires a three-pointer over " & defender & "..."
                        Case 2
                            pxp.Text = ballhandler & " zips it to " & shooter & ", who lets a three-pointer go over " & defender & "..."
                        Case 3
                            pxp.Text = ballhandler & " quickly dishes to " & shooter & ", guarded by " & defender & "... " & shooter & " launches a three..."
                    End Select
                End If

                ' Shots take 4 seconds. extratimeremoved is set to 2 on both make and miss.
                time = time - 4
                Dim passraconteur As Integer = 0
                passraconteur = 0
                ' The shot's 4 seconds go to every on-court row of both grids in one pass, and
                ' minutes are rounded up as before. Example: 118 + 4 = 122 shows 3.
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        vseconds(passraconteur) = vseconds(passraconteur) + 4
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        hseconds(passraconteur) = hseconds(passraconteur) + 4
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                ' clockadjust runs before the make test, so the clock and the minutes already
                ' include these 4 seconds whatever the result.
                clockadjust()
                ' Make test: Diceroll2 at or under threepercentge + levelshotmodifier +
                ' press3modifer - Dpercentage. Example: 40 + 10 + 0 - 15 = 35, so a Diceroll2 of
                ' 35 or less is a make. Diceroll2 is not rolled in this method; it holds the value
                ' set before the call.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then
                    ' SoundIs is only set here. play_sound is not called in this case.
                    SoundIs = "make"

                    ' One of three make lines goes into shotresolutionpxp, not into pxp, so the
                    ' shot narration in pxp stays on screen.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the three-pointer!..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " strikes from beyond the arc!..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits from downtown!..."
                    End Select
                    ' A make only records the result: three-point attempt and make, field goal
                    ' attempt and make, 3 points, possessionflip and clearballhandler. For shots,
                    ' this method does not touch the score, box score or ball boards.
                    THREEPA = 1
                    THREEPM = 1
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 3
                    extratimeremoved = 2
                    ' On a make, possessionflip and clearballhandler are set True. The miss branch
                    ' sets neither and hands the possession to checkrebound.
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    ' On a miss, the attempt fields are set before checkrebound runs, and
                    ' possessionflip keeps its earlier value.
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    ' shotresult turns True only after checkrebound returns, so checkrebound runs
                    ' while shotresult still holds its earlier value. Moving the assignment above
                    ' the call would change what checkrebound sees.
                    checkrebound()
                    shotresult = True
                End If
            ' Contested three by the best three-point shooter on the court, guarded by the
            ' on-court PF.
            Case 13 To 15
                ' highest is Decimal and starts at 0 for the best-shooter search below.
                Dim highest As Decimal = 0
                If vballboard.Visible = True Then
                    MAXperson = 0
                    shooter = ""
                    Do Until MAXperson = 12
                        ' highest holds the pick's adjusted figure, while candidates are compared
                        ' on raw column 1. After a pick whose figure was cut, a later player with
                        ' a lower raw rating than that pick can still take over. threepercentge
                        ' always ends as the figure of the last player picked.
                        If Visitorteam.Item(3, MAXperson).Value <> "" And vhistory.Item(1, MAXperson).Value > highest Then
                            shooter = Visitorteam.Item(1, MAXperson).Value
                            ' The pick starts from the raw column 1 rating, rounded by CInt,
                            ' before the position and fatigue rules adjust it.
                            threepercentge = CInt(vhistory.Item(1, MAXperson).Value)
                            ' Out-of-position players shoot a flat 20: listed F playing PG, listed
                            ' C playing PG or SG, listed G playing PF or C.
                            If (Visitorteam.Item(0, MAXperson).Value = "F" And Visitorteam.Item(3, MAXperson).Value = "PG") Or (Visitorteam.Item(0, MAXperson).Value = "C" And (Visitorteam.Item(3, MAXperson).Value = "PG" Or Visitorteam.Item(3, MAXperson).Value = "SG")) Or (Visitorteam.Item(0, MAXperson).Value = "G" And (Visitorteam.Item(3, MAXperson).Value = "PF" Or Visitorteam.Item(3, MAXperson).Value = "C")) Then
                                threepercentge = 20
                            End If
                            ' The fatigue and hot-hand rules run inside the search. A player's
                            ' adjusted figure becomes the new bar that the remaining rows must
                            ' beat on their raw rating.
                            If Visitorstats.Item(0, MAXperson).Style.ForeColor = Color.Red Or Visitorstats.Item(10, MAXperson).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Item(10, MAXperson).Value) > CInt(Visitorteam.Item(2, MAXperson).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            ' Worked case: row 1 rated 40 with a red minutes cell is picked at 20,
                            ' so highest becomes 20. Row 4 rated 30 then beats 20 and shoots at
                            ' 30, though 40 was the higher raw rating.
                            highest = threepercentge
                        End If
                        MAXperson = MAXperson + 1
                    Loop
                    MAXperson = 0
                    highest = 0
                    defender = ""
                    ' The defender is always the on-court PF here, so the defending grid must have
                    ' one.
                    While defender = ""
                        ' Only column 3 is tested, so the first row listed as PF defends whatever
                        ' the roll within 13-15.
                        If (Hometeam.Item(3, MAXperson).Value = "PF") Then
                            defender = Hometeam.Item(1, MAXperson).Value
                            ' The PF's hhistory column 6 is the only defender figure for this
                            ' band.
                            Dpercentage = hhistory.Item(6, MAXperson).Value
                        Else
                            MAXperson = MAXperson + 1
                        End If
                    End While

                Else
                    highest = 0
                    MAXperson = 0
                    shooter = ""

                    Do Until MAXperson = 12
                        ' Home mirror: the same raw-versus-adjusted comparison as the visitor
                        ' search.
                        If Hometeam.Item(3, MAXperson).Value <> "" And hhistory.Item(1, MAXperson).Value > highest Then
                            shooter = Hometeam.Item(1, MAXperson).Value
                            ' The home pick starts from hhistory column 1 through CInt, then takes
                            ' the same position and fatigue rules as the visitor search.
                            threepercentge = CInt(hhistory.Item(1, MAXperson).Value)
                            If (Hometeam.Item(0, MAXperson).Value = "F" And Hometeam.Item(3, MAXperson).Value = "PG") Or (Hometeam.Item(0, MAXperson).Value = "C" And (Hometeam.Item(3, MAXperson).Value = "PG" Or Hometeam.Item(3, MAXperson).Value = "SG")) Or (Hometeam.Item(0, MAXperson).Value = "G" And (Hometeam.Item(3, MAXperson).Value = "PF" Or Hometeam.Item(3, MAXperson).Value = "C")) Then
                                threepercentge = 20
                            End If
                            If Homestats.Item(0, MAXperson).Style.ForeColor = Color.Red Or Homestats.Item(10, MAXperson).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Item(10, MAXperson).Value) > CInt(Hometeam.Item(2, MAXperson).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            ' highest takes the adjusted figure, so a home pick cut in half by
                            ' fatigue can be replaced by a later row with a lower raw rating.
                            highest = threepercentge
                        End If
                        MAXperson = MAXperson + 1
                    Loop
                    MAXperson = 0
                    highest = 0
                    defender = ""
                    While defender = ""
                        ' The visitor PF guards every home best-shooter three in 13-15, with
                        ' vhistory column 6 as Dpercentage.
                        If (Visitorteam.Item(3, MAXperson).Value = "PF") Then
                            defender = Visitorteam.Item(1, MAXperson).Value
                            Dpercentage = vhistory.Item(6, MAXperson).Value
                        Else
                            MAXperson = MAXperson + 1
                        End If
                    End While
                End If
                ' Narration for 13-15 follows the same solo-or-pass choice as 1-12, with its own
                ' line texts.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " quickly goes outside and jacks a three over " & defender & "..."
                        Case 2
                            pxp.Text = shooter & " goes one-on-one against " & defender & ", he quickly fires a three..."
                        Case 3
                            pxp.Text = shooter & " dribbles to the perimeter and puts up an off-balance three-pointer on " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " passes to " & shooter & ", who quickly fires a three-pointer over " & defender & "..."
                        Case 2
                            pxp.Text = ballhandler & " feeds " & shooter & ", who heaves up an off-balance three-pointer over " & defender & "..."
                        Case 3
                            pxp.Text = ballhandler & " quickly dishes to " & shooter & ", guarded by " & defender & "... now " & shooter & " launches a three..."
                    End Select
                End If

                time = time - 4
                Dim passraconteur As Integer = 0
                passraconteur = 0
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        vseconds(passraconteur) = vseconds(passraconteur) + 4
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        hseconds(passraconteur) = hseconds(passraconteur) + 4
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                clockadjust()
                ' Same contested make test as 1-12. Example: best shooter at 38, level 2 adds 10,
                ' press3modifer 0, PF defender at 12 gives 38 + 10 + 0 - 12 = 36.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then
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
                Else
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    ' A missed best-shooter three records one field goal attempt and one
                    ' three-point attempt before checkrebound runs.
                    checkrebound()
                    shotresult = True
                End If
            ' Contested three by the on-court SG. In this slot only a player listed as C gets the
            ' flat 20.
            Case 16 To 27
                If vballboard.Visible = True Then
                    MAXperson = 0
                    shooter = ""
                    ' The earliest Visitorteam row with SG in column 3 shoots, rated from vhistory
                    ' column 1.
                    While shooter = ""
                        If Visitorteam.Item(3, MAXperson).Value = "SG" Then
                            shooter = Visitorteam.Item(1, MAXperson).Value
                            threepercentge = CInt(vhistory.Item(1, MAXperson).Value)
                            If Visitorteam.Item(0, MAXperson).Value = "C" Then
                                threepercentge = 20
                            End If
                            ' The same Red or Aqua halving and the same gold-level minus 10 as the
                            ' PG slot, applied after the C rule.
                            If Visitorstats.Item(0, MAXperson).Style.ForeColor = Color.Red Or Visitorstats.Item(10, MAXperson).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Item(10, MAXperson).Value) > CInt(Visitorteam.Item(2, MAXperson).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            MAXperson = MAXperson + 1
                        End If
                    End While
                    MAXperson = 0
                    defender = ""
                    While defender = ""
                        ' Defender by roll: 16-18 PG, 19-21 SG, 22-24 SF, 25-27 PF. This matches
                        ' the 18, 21, 24 and 27 targets in the level tables.
                        If (Hometeam.Item(3, MAXperson).Value = "PG" And Diceroll < 19) Or (Hometeam.Item(3, MAXperson).Value = "SG" And Diceroll > 18 And Diceroll < 22) Or (Hometeam.Item(3, MAXperson).Value = "SF" And Diceroll > 21 And Diceroll < 25) Or (Hometeam.Item(3, MAXperson).Value = "PF" And Diceroll > 24) Then
                            defender = Hometeam.Item(1, MAXperson).Value
                            ' The defender's hhistory column 6 becomes Dpercentage for the make
                            ' test.
                            Dpercentage = hhistory.Item(6, MAXperson).Value
                        Else
                            MAXperson = MAXperson + 1
                        End If
                    End While

                Else
                    ' Home mirror of the SG search. The visitor grid must hold a defender for the
                    ' rolled slot.
                    MAXperson = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam.Item(3, MAXperson).Value = "SG" Then
                            shooter = Hometeam.Item(1, MAXperson).Value
                            ' The home SG is rated from hhistory column 1, rounded by CInt.
                            threepercentge = CInt(hhistory.Item(1, MAXperson).Value)
                            If Hometeam.Item(0, MAXperson).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Homestats.Item(0, MAXperson).Style.ForeColor = Color.Red Or Homestats.Item(10, MAXperson).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Item(10, MAXperson).Value) > CInt(Hometeam.Item(2, MAXperson).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            MAXperson = MAXperson + 1
                        End If
                    End While
                    MAXperson = 0
                    defender = ""
                    While defender = ""
                        ' The visitor defender for a home SG three follows the 16-18, 19-21,
                        ' 22-24, 25-27 split and is rated from vhistory column 6.
                        If (Visitorteam.Item(3, MAXperson).Value = "PG" And Diceroll < 19) Or (Visitorteam.Item(3, MAXperson).Value = "SG" And Diceroll > 18 And Diceroll < 22) Or (Visitorteam.Item(3, MAXperson).Value = "SF" And Diceroll > 21 And Diceroll < 25) Or (Visitorteam.Item(3, MAXperson).Value = "PF" And Diceroll > 24) Then
                            defender = Visitorteam.Item(1, MAXperson).Value
                            Dpercentage = vhistory.Item(6, MAXperson).Value
                        Else
                            MAXperson = MAXperson + 1
                        End If
                    End While
                End If
                ' Narration for 16-27, solo or passing, chosen by whether ballhandler already is
                ' the SG.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " races outside and jacks a three over " & defender & "..."
                        Case 2
                            pxp.Text = shooter & " goes one-on-one against " & defender & ", now he fires a quick three..."
                        Case 3
                            pxp.Text = shooter & " races along the perimeter, then puts a three-pointer up on " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " quickly passes to " & shooter & ", who fires a three-pointer over " & defender & "..."
                        Case 2
                            pxp.Text = ballhandler & " feeds " & shooter & ", who lets a quick three-pointer go over " & defender & "..."
                        Case 3
                            pxp.Text = ballhandler & " fires a pass to " & shooter & ", guarded by " & defender & "... " & shooter & " throws up a three..."
                    End Select
                End If

                time = time - 4
                Dim passraconteur As Integer = 0
                passraconteur = 0
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        vseconds(passraconteur) = vseconds(passraconteur) + 4
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        hseconds(passraconteur) = hseconds(passraconteur) + 4
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                clockadjust()
                ' Example: an SG rated 36 with 15 points against a column 2 of 12, and neither
                ' cell red nor aqua, drops to 26. At level 0 with press3modifer 0 and a defender
                ' at 8, Diceroll2 must be 18 or less.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then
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
                Else
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    ' A missed SG three sets the attempt fields and passes the rebound to
                    ' checkrebound.
                    checkrebound()
                    shotresult = True
                End If
            ' Charge. The clock and minutes are updated before FCSB3 runs with FCSBid set to
            ' charge.
            Case 28 To 34
                ' No shooter or defender is picked in this case, so FCSB3 starts with both empty,
                ' as they were cleared at the top of the method.
                time = time - 4
                Dim passraconteur As Integer = 0
                passraconteur = 0
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        vseconds(passraconteur) = vseconds(passraconteur) + 4
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        hseconds(passraconteur) = hseconds(passraconteur) + 4
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                clockadjust()
                ' FCSBid is assigned right before each FCSB3 call in this method, so each call
                ' gets the label of its own case.
                FCSBid = "charge"
                FCSB3()
                vsubnow.Visible = True
                ' vsubnow and hsubnow are made visible only in the charge and out-of-bounds turnover
                ' cases.
                hsubnow.Visible = True

            ' Long two by the on-court player with the highest column 2. twopercentage comes from
            ' column 0 of the history grid, with the same out-of-position 20 and fatigue rules as
            ' the threes.
            Case 35 To 37
                ' highest starts at 0 for the long-two search on column 2.
                Dim highest As Decimal = 0
                highest = 0
                If vballboard.Visible = True Then
                    MAXperson = 0
                    shooter = ""
                    Do Until MAXperson = 12
                        ' highest is set from the same column 2 that is compared, so this is a
                        ' plain maximum, with ties kept on the earlier row.
                        If Visitorteam.Item(3, MAXperson).Value <> "" And Visitorteam.Item(2, MAXperson).Value > highest Then
                            shooter = Visitorteam.Item(1, MAXperson).Value
                            ' twopercentage comes from history column 0, while the shooter is
                            ' chosen on column 2. A player chosen for a high column 2 can still
                            ' shoot a low two.
                            twopercentage = CInt(vhistory.Item(0, MAXperson).Value)
                            If (Visitorteam.Item(0, MAXperson).Value = "F" And Visitorteam.Item(3, MAXperson).Value = "PG") Or (Visitorteam.Item(0, MAXperson).Value = "C" And (Visitorteam.Item(3, MAXperson).Value = "PG" Or Visitorteam.Item(3, MAXperson).Value = "SG")) Or (Visitorteam.Item(0, MAXperson).Value = "G" And (Visitorteam.Item(3, MAXperson).Value = "PF" Or Visitorteam.Item(3, MAXperson).Value = "C")) Then
                                twopercentage = 20
                            End If
                            If Visitorstats.Item(0, MAXperson).Style.ForeColor = Color.Red Or Visitorstats.Item(10, MAXperson).Style.ForeColor = Color.Aqua Then
                                ' A listed C at SG on a red minutes cell goes to 20 and then to
                                ' 10.
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats.Item(10, MAXperson).Value) > CInt(Visitorteam.Item(2, MAXperson).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            highest = Visitorteam.Item(2, MAXperson).Value
                        End If
                        MAXperson = MAXperson + 1
                    Loop
                    MAXperson = 0
                    highest = 0
                Else

                    MAXperson = 0
                    shooter = ""
                    Do Until MAXperson = 12
                        ' Home long-two shooter: the largest Hometeam column 2 among on-court
                        ' rows, with ties going to the earlier row.
                        If Hometeam.Item(3, MAXperson).Value <> "" And Hometeam.Item(2, MAXperson).Value > highest Then
                            shooter = Hometeam.Item(1, MAXperson).Value
                            ' The home two-point figure starts from hhistory column 0 and then
                            ' takes the same position and fatigue rules.
                            twopercentage = CInt(hhistory.Item(0, MAXperson).Value)
                            If (Hometeam.Item(0, MAXperson).Value = "F" And Hometeam.Item(3, MAXperson).Value = "PG") Or (Hometeam.Item(0, MAXperson).Value = "C" And (Hometeam.Item(3, MAXperson).Value = "PG" Or Hometeam.Item(3, MAXperson).Value = "SG")) Or (Hometeam.Item(0, MAXperson).Value = "G" And (Hometeam.Item(3, MAXperson).Value = "PF" Or Hometeam.Item(3, MAXperson).Value = "C")) Then
                                twopercentage = 20
                            End If
                            If Homestats.Item(0, MAXperson).Style.ForeColor = Color.Red Or Homestats.Item(10, MAXperson).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats.Item(10, MAXperson).Value) > CInt(Hometeam.Item(2, MAXperson).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            highest = Hometeam.Item(2, MAXperson).Value
                        End If
                        MAXperson = MAXperson + 1
                    Loop
                    MAXperson = 0
                    highest = 0
                End If
                ' Long-two narration, solo or passing. Some lines mention an open look, but the
                ' make test has no defender term either way.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)

                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " quickly dribbles it out... Foot on the line, " & shooter & " launches a long two..."
                        Case 2
                            pxp.Text = shooter & " has it just inside the arc, he'll quickly fire up a long two..."
                        Case 3
                            pxp.Text = shooter & " quickly fires a three-pointer--no--it's a long two..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " quickly dishes out to " & shooter & ", who shoots a long two with his foot on the line..."
                        Case 2
                            pxp.Text = ballhandler & " quickly passes to " & shooter & ", who shoots an open two from just inside the arc..."
                        Case 3
                            pxp.Text = ballhandler & " kicks the ball to " & shooter & ", who fires a quick shot from just inside the three-point line..."
                    End Select
                End If

                time = time - 4
                Dim passraconteur As Integer = 0
                passraconteur = 0
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        vseconds(passraconteur) = vseconds(passraconteur) + 4
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        hseconds(passraconteur) = hseconds(passraconteur) + 4
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                clockadjust()
                ' Two-point make test: twopercentage + levelshotmodifier + 10, with no defender or
                ' press3modifer term. Example: 45 - 10 + 10 = 45, so a Diceroll2 of 45 or less is
                ' a make.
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
                    ' A made long two records a field goal attempt and a make, worth 2 points, and
                    ' flags the possession change for the caller.
                    FGmade = 1
                    FGAresult = 1
                    ' Worth 2 points. THREEPA and THREEPM stay 0.
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    ' A missed two records one field goal attempt and no three-point attempt
                    ' before checkrebound runs.
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Long two as in 35-37, but the shooter is the player with the highest column 1 of the
            ' history grid.
            Case 38 To 41
                Dim highest As Decimal = 0
                highest = 0
                If vballboard.Visible = True Then
                    MAXperson = 0
                    shooter = ""
                    Do Until MAXperson = 12
                        ' Unlike 35-37, the shooter is picked on raw vhistory column 1, and
                        ' highest keeps that raw figure. The pick is a plain maximum with ties to
                        ' the earlier row, while the shot is still rated from column 0.
                        If Visitorteam.Item(3, MAXperson).Value <> "" And vhistory.Item(1, MAXperson).Value > highest Then
                            shooter = Visitorteam.Item(1, MAXperson).Value
                            ' Example: the best three-point rating picks the shooter, but a column
                            ' 0 of 44 with no adjustments gives a threshold of 44 +
                            ' levelshotmodifier + 10.
                            twopercentage = CInt(vhistory.Item(0, MAXperson).Value)
                            If (Visitorteam.Item(0, MAXperson).Value = "F" And Visitorteam.Item(3, MAXperson).Value = "PG") Or (Visitorteam.Item(0, MAXperson).Value = "C" And (Visitorteam.Item(3, MAXperson).Value = "PG" Or Visitorteam.Item(3, MAXperson).Value = "SG")) Or (Visitorteam.Item(0, MAXperson).Value = "G" And (Visitorteam.Item(3, MAXperson).Value = "PF" Or Visitorteam.Item(3, MAXperson).Value = "C")) Then
                                twopercentage = 20
                            End If
                            If Visitorstats.Item(0, MAXperson).Style.ForeColor = Color.Red Or Visitorstats.Item(10, MAXperson).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats.Item(10, MAXperson).Value) > CInt(Visitorteam.Item(2, MAXperson).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            highest = vhistory.Item(1, MAXperson).Value
                        End If
                        MAXperson = MAXperson + 1
                    Loop
                    MAXperson = 0
                    highest = 0
                Else
                    MAXperson = 0
                    shooter = ""
                    Do Until MAXperson = 12
                        ' Home mirror: compared on hhistory column 1.
                        If Hometeam.Item(3, MAXperson).Value <> "" And hhistory.Item(1, MAXperson).Value > highest Then
                            shooter = Hometeam.Item(1, MAXperson).Value
                            ' The home shot is rated from hhistory column 0 even though the pick
                            ' used column 1.
                            twopercentage = CInt(hhistory.Item(0, MAXperson).Value)
                            If (Hometeam.Item(0, MAXperson).Value = "F" And Hometeam.Item(3, MAXperson).Value = "PG") Or (Hometeam.Item(0, MAXperson).Value = "C" And (Hometeam.Item(3, MAXperson).Value = "PG" Or Hometeam.Item(3, MAXperson).Value = "SG")) Or (Hometeam.Item(0, MAXperson).Value = "G" And (Hometeam.Item(3, MAXperson).Value = "PF" Or Hometeam.Item(3, MAXperson).Value = "C")) Then
                                twopercentage = 20
                            End If
                            If Homestats.Item(0, MAXperson).Style.ForeColor = Color.Red Or Homestats.Item(10, MAXperson).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats.Item(10, MAXperson).Value) > CInt(Hometeam.Item(2, MAXperson).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            highest = hhistory.Item(1, MAXperson).Value
                        End If
                        MAXperson = MAXperson + 1
                    Loop
                    MAXperson = 0
                    highest = 0
                End If
                ' Narration for 38-41, solo or passing, with its own line texts.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " races the ball to the outside... Foot on the line, " & shooter & " launches a long two..."
                        Case 2
                            pxp.Text = shooter & " has it just inside the arc, he'll quickly jack up a long two..."
                        Case 3
                            pxp.Text = shooter & " will quickly shoot a three-no--it's a long two-pointer..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " dishes out to " & shooter & ", who quickly shoots an off-balance two with his foot on the line..."
                        Case 2
                            pxp.Text = ballhandler & " quickly passes to " & shooter & ", who shoots an open two from just inside the arc..."
                        Case 3
                            pxp.Text = ballhandler & " kicks the ball to " & shooter & ", who races to the corner and throws up a long two..."
                    End Select
                End If

                time = time - 4
                Dim passraconteur As Integer = 0
                passraconteur = 0
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        vseconds(passraconteur) = vseconds(passraconteur) + 4
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        hseconds(passraconteur) = hseconds(passraconteur) + 4
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                clockadjust()
                ' Same two-point test as 35-37: twopercentage + levelshotmodifier + 10, with no
                ' defender and no press3modifer term.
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
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    ' A miss here sets only FGAresult and extratimeremoved before checkrebound.
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Out-of-bounds turnover by the ballhandler. Nothing is shot, so the turnover count,
            ' the possession change and the reset all happen here.
            Case 42 To 50
                ' The whistle sound plays right away, before the narration is written.
                SoundIs = "whistle"
                play_sound()
                ' Dice.Next(1, 9) gives 1 to 8. Case 0 To 1 only sees 1 and Case 8 To 9 only sees
                ' 8, so those two lines come up 1 time in 8 and the others 2 in 8.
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
                ' Refresh repaints the text at once, before the grid updates that follow.
                pxp.Refresh()
                ' Both substitution buttons are shown before the turnover is recorded. allowsubs
                ' is still set False in the reset below.
                vsubnow.Visible = True
                hsubnow.Visible = True
                Dim passraconteur As Integer = 0
                If vballboard.Visible = True Then
                    MAXperson = 0
                    shooter = ""
                    ' shooter serves as the loop flag. It is set to turnover once the
                    ' ballhandler's row gets its turnover in column 8, then cleared. ballhandler
                    ' must be in the grid, or the search runs past the last row.
                    While shooter = ""
                        If Visitorteam.Item(1, MAXperson).Value = ballhandler Then
                            ' vTO is indexed by the ballhandler's row and mirrored in Visitorstats
                            ' column 8, so 2 turnovers become 3.
                            vTO(MAXperson) = vTO(MAXperson) + 1
                            Visitorstats.Item(8, MAXperson).Value = vTO(MAXperson)
                            Visitorstats.Refresh()
                            ' shooter is set to turnover only to end the loop and is cleared right
                            ' after, so no later step reads it as a name.
                            shooter = "turnover"
                        Else
                            MAXperson = MAXperson + 1
                        End If
                    End While
                    MAXperson = 0
                    shooter = ""
                    ' Possession passes to the other side here, before the clock step.
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    MAXperson = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam.Item(1, MAXperson).Value = ballhandler Then
                            ' The home turnover count goes into hTO and Homestats column 8 on the
                            ' ballhandler's row.
                            hTO(MAXperson) = hTO(MAXperson) + 1
                            Homestats.Item(8, MAXperson).Value = hTO(MAXperson)
                            Homestats.Refresh()
                            shooter = "turnover"
                        Else
                            MAXperson = MAXperson + 1
                        End If
                    End While
                    MAXperson = 0
                    shooter = ""
                    ' The home side loses the ball: its board is hidden and the visitor board is
                    ' shown.
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If

                ' An out-of-bounds turnover takes 3 seconds.
                time = time - 3
                ' The 3 seconds are added to every on-court row of both grids after the side has
                ' already changed, which makes no difference to the totals.
                passraconteur = 0
                passraconteur = 0
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        vseconds(passraconteur) = vseconds(passraconteur) + 3
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        hseconds(passraconteur) = hseconds(passraconteur) + 3
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                clockadjust()
                ' ballhandler is cleared only after the narration and the turnover search have
                ' used it. Clearing it earlier would make the search look for an empty name.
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
            ' Contested three by the best three-point shooter, picked as in 13-15. The defender
            ' follows the roll: 51-53 PG, 54-56 SG, 57-59 SF, matching the 53, 56 and 59 targets
            ' in the level tables. No PF guards in this band.
            Case 51 To 59
                ' highest starts at 0 for the best-shooter search, the same search as in 13-15.
                Dim highest As Decimal = 0
                If vballboard.Visible = True Then
                    MAXperson = 0
                    shooter = ""
                    Do Until MAXperson = 12
                        ' The same raw-versus-adjusted comparison as in 13-15, so a fatigued early
                        ' pick can lose to a later row with a lower raw rating.
                        If Visitorteam.Item(3, MAXperson).Value <> "" And vhistory.Item(1, MAXperson).Value > highest Then
                            shooter = Visitorteam.Item(1, MAXperson).Value
                            threepercentge = CInt(vhistory.Item(1, MAXperson).Value)
                            If (Visitorteam.Item(0, MAXperson).Value = "F" And Visitorteam.Item(3, MAXperson).Value = "PG") Or (Visitorteam.Item(0, MAXperson).Value = "C" And (Visitorteam.Item(3, MAXperson).Value = "PG" Or Visitorteam.Item(3, MAXperson).Value = "SG")) Or (Visitorteam.Item(0, MAXperson).Value = "G" And (Visitorteam.Item(3, MAXperson).Value = "PF" Or Visitorteam.Item(3, MAXperson).Value = "C")) Then
                                threepercentge = 20
                            End If
                            If Visitorstats.Item(0, MAXperson).Style.ForeColor = Color.Red Or Visitorstats.Item(10, MAXperson).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Item(10, MAXperson).Value) > CInt(Visitorteam.Item(2, MAXperson).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            highest = threepercentge
                        End If
                        MAXperson = MAXperson + 1
                    Loop
                    MAXperson = 0
                    highest = 0
                    defender = ""
                    While defender = ""
                        If (Hometeam.Item(3, MAXperson).Value = "PG" And Diceroll < 54) Or (Hometeam.Item(3, MAXperson).Value = "SG" And Diceroll > 53 And Diceroll < 57) Or (Hometeam.Item(3, MAXperson).Value = "SF" And Diceroll > 56) Then
                            ' The earliest Hometeam row in the rolled slot defends, and its
                            ' hhistory column 6 becomes Dpercentage.
                            defender = Hometeam.Item(1, MAXperson).Value
                            Dpercentage = hhistory.Item(6, MAXperson).Value
                        Else
                            MAXperson = MAXperson + 1
                        End If
                    End While


                Else
                    highest = 0
                    MAXperson = 0
                    shooter = ""
                    ' Home mirror of the best-shooter search in 13-15.
                    Do Until MAXperson = 12
                        If Hometeam.Item(3, MAXperson).Value <> "" And hhistory.Item(1, MAXperson).Value > highest Then
                            shooter = Hometeam.Item(1, MAXperson).Value
                            threepercentge = CInt(hhistory.Item(1, MAXperson).Value)
                            If (Hometeam.Item(0, MAXperson).Value = "F" And Hometeam.Item(3, MAXperson).Value = "PG") Or (Hometeam.Item(0, MAXperson).Value = "C" And (Hometeam.Item(3, MAXperson).Value = "PG" Or Hometeam.Item(3, MAXperson).Value = "SG")) Or (Hometeam.Item(0, MAXperson).Value = "G" And (Hometeam.Item(3, MAXperson).Value = "PF" Or Hometeam.Item(3, MAXperson).Value = "C")) Then
                                threepercentge = 20
                            End If
                            If Homestats.Item(0, MAXperson).Style.ForeColor = Color.Red Or Homestats.Item(10, MAXperson).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Item(10, MAXperson).Value) > CInt(Hometeam.Item(2, MAXperson).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            highest = threepercentge
                        End If
                        MAXperson = MAXperson + 1
                    Loop
                    MAXperson = 0
                    highest = 0
                    defender = ""
                    While defender = ""
                        ' The visitor defender for a home roll in 51-59: PG below 54, SG from 54
                        ' to 56, SF above 56, rated from vhistory column 6.
                        If (Visitorteam.Item(3, MAXperson).Value = "PG" And Diceroll < 54) Or (Visitorteam.Item(3, MAXperson).Value = "SG" And Diceroll > 53 And Diceroll < 57) Or (Visitorteam.Item(3, MAXperson).Value = "SF" And Diceroll > 56) Then
                            defender = Visitorteam.Item(1, MAXperson).Value
                            Dpercentage = vhistory.Item(6, MAXperson).Value
                        Else
                            MAXperson = MAXperson + 1
                        End If
                    End While
                End If
                ' Narration for 51-59, solo or passing, with its own line texts.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " races to the outside and jacks a three over " & defender & "..."
                        Case 2
                            pxp.Text = shooter & " goes one-on-one against " & defender & ", now he fires a quick three..."
                        Case 3
                            pxp.Text = shooter & " races along the perimeter, then throws a three-pointer up on " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " quickly passes to " & shooter & ", who fires a three-pointer over " & defender & "..."
                        Case 2
                            pxp.Text = ballhandler & " feeds " & shooter & ", who quickly lets a three-pointer go over " & defender & "..."
                        Case 3
                            pxp.Text = ballhandler & " dishes to " & shooter & ", who quickly throws an off-balance three up over " & defender & "..."
                    End Select
                End If

                time = time - 4
                Dim passraconteur As Integer = 0
                passraconteur = 0
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        vseconds(passraconteur) = vseconds(passraconteur) + 4
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        hseconds(passraconteur) = hseconds(passraconteur) + 4
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                clockadjust()
                ' Same contested three-point test as 1-12, with the slot defender's column 6
                ' subtracted.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then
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
                Else
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    ' A missed best-shooter three sets the attempt fields and hands off to
                    ' checkrebound.
                    checkrebound()
                    shotresult = True
                End If
            ' Open three by the best three-point shooter, with no defender. defender stays empty
            ' from the start of the method.
            Case 60 To 61
                ' 61 is reached only from the incoming roll or the re-roll. The level tables send
                ' their lifts to 60, 62 and 63.
                Dim highest As Decimal = 0
                highest = 0
                If vballboard.Visible = True Then
                    MAXperson = 0
                    shooter = ""
                    Do Until MAXperson = 12
                        ' The same best-shooter search as 13-15 and 51-59, including the flat 20
                        ' for a listed F at PG, C at PG or SG, and G at PF or C.
                        If Visitorteam.Item(3, MAXperson).Value <> "" And vhistory.Item(1, MAXperson).Value > highest Then
                            shooter = Visitorteam.Item(1, MAXperson).Value
                            threepercentge = CInt(vhistory.Item(1, MAXperson).Value)
                            If (Visitorteam.Item(0, MAXperson).Value = "F" And Visitorteam.Item(3, MAXperson).Value = "PG") Or (Visitorteam.Item(0, MAXperson).Value = "C" And (Visitorteam.Item(3, MAXperson).Value = "PG" Or Visitorteam.Item(3, MAXperson).Value = "SG")) Or (Visitorteam.Item(0, MAXperson).Value = "G" And (Visitorteam.Item(3, MAXperson).Value = "PF" Or Visitorteam.Item(3, MAXperson).Value = "C")) Then
                                threepercentge = 20
                            End If
                            If Visitorstats.Item(0, MAXperson).Style.ForeColor = Color.Red Or Visitorstats.Item(10, MAXperson).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Item(10, MAXperson).Value) > CInt(Visitorteam.Item(2, MAXperson).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            ' highest takes the adjusted figure, as in the other best-shooter
                            ' searches.
                            highest = threepercentge
                        End If
                        MAXperson = MAXperson + 1
                    Loop
                    MAXperson = 0
                    highest = 0


                Else
                    MAXperson = 0
                    shooter = ""
                    Do Until MAXperson = 12
                        ' Home mirror: candidates are compared on raw hhistory column 1, while
                        ' highest keeps the adjusted figure.
                        If Hometeam.Item(3, MAXperson).Value <> "" And hhistory.Item(1, MAXperson).Value > highest Then
                            shooter = Hometeam.Item(1, MAXperson).Value
                            threepercentge = CInt(hhistory.Item(1, MAXperson).Value)
                            If (Hometeam.Item(0, MAXperson).Value = "F" And Hometeam.Item(3, MAXperson).Value = "PG") Or (Hometeam.Item(0, MAXperson).Value = "C" And (Hometeam.Item(3, MAXperson).Value = "PG" Or Hometeam.Item(3, MAXperson).Value = "SG")) Or (Hometeam.Item(0, MAXperson).Value = "G" And (Hometeam.Item(3, MAXperson).Value = "PF" Or Hometeam.Item(3, MAXperson).Value = "C")) Then
                                threepercentge = 20
                            End If
                            If Homestats.Item(0, MAXperson).Style.ForeColor = Color.Red Or Homestats.Item(10, MAXperson).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Item(10, MAXperson).Value) > CInt(Hometeam.Item(2, MAXperson).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            highest = threepercentge
                        End If
                        MAXperson = MAXperson + 1
                    Loop
                    MAXperson = 0
                    highest = 0
                End If
                ' Open-three narration, solo or passing. No defender is named because none is
                ' picked.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " races to the perimeter and throws up an open three-pointer..."
                        Case 2
                            pxp.Text = shooter & " quickly finds space and jacks up an open three..."
                        Case 3
                            pxp.Text = shooter & " speeds past a pair of defenders and puts up an open three ball..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " quickly kicks it to " & shooter & ", who shoots an open three..."
                        Case 2
                            pxp.Text = ballhandler & " quickly passes to " & shooter & ", who's wide open for three..."
                        Case 3
                            pxp.Text = ballhandler & " moves the ball to " & shooter & ", who quickly launches an uncontested three..."
                    End Select
                End If

                time = time - 4
                Dim passraconteur As Integer = 0
                passraconteur = 0
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        vseconds(passraconteur) = vseconds(passraconteur) + 4
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        hseconds(passraconteur) = hseconds(passraconteur) + 4
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                clockadjust()
                ' Open-three make test: no Dpercentage term and a flat +10. Example: 40 + 10
                ' (level 2) + 0 + 10 = 60, against 40 + 10 - 15 = 35 for the same shooter
                ' contested by a defender at 15.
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
                    ' A made open three records the same fields as a contested make: one field
                    ' goal and one three-point attempt and make, 3 points.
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
                    ' The miss branch matches the contested threes: both attempts are counted,
                    ' then checkrebound runs.
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Open three by the on-court PG, the value levels 2 and up give to a lifted 1-12 shot.
            ' Same slot and 20 rule as 1-12, with no defender.
            Case 62
                If vballboard.Visible = True Then
                    MAXperson = 0
                    shooter = ""
                    While shooter = ""
                        ' The first Visitorteam row with PG in column 3 shoots, the same player
                        ' the 1-12 case would pick.
                        If Visitorteam.Item(3, MAXperson).Value = "PG" Then
                            shooter = Visitorteam.Item(1, MAXperson).Value
                            threepercentge = CInt(vhistory.Item(1, MAXperson).Value)
                            ' The PG here uses the 1-12 rule, so a listed C or F gets 20.
                            If Visitorteam.Item(0, MAXperson).Value = "C" Or Visitorteam.Item(0, MAXperson).Value = "F" Then
                                threepercentge = 20
                            End If
                            If Visitorstats.Item(0, MAXperson).Style.ForeColor = Color.Red Or Visitorstats.Item(10, MAXperson).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Item(10, MAXperson).Value) > CInt(Visitorteam.Item(2, MAXperson).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            MAXperson = MAXperson + 1
                        End If
                    End While
                    MAXperson = 0
                Else
                    MAXperson = 0
                    shooter = ""
                    While shooter = ""
                        ' Home open-three PG: the first Hometeam row with PG in column 3, rated
                        ' from hhistory column 1.
                        If Hometeam.Item(3, MAXperson).Value = "PG" Then
                            shooter = Hometeam.Item(1, MAXperson).Value
                            threepercentge = CInt(hhistory.Item(1, MAXperson).Value)
                            If Hometeam.Item(0, MAXperson).Value = "C" Or Hometeam.Item(0, MAXperson).Value = "F" Then
                                threepercentge = 20
                            End If
                            If Homestats.Item(0, MAXperson).Style.ForeColor = Color.Red Or Homestats.Item(10, MAXperson).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Item(10, MAXperson).Value) > CInt(Hometeam.Item(2, MAXperson).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            MAXperson = MAXperson + 1
                        End If
                    End While
                    MAXperson = 0
                End If
                ' Open-three narration for the PG, solo or passing.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " dribbles quickly out and fires a wide-open three..."
                        Case 2
                            pxp.Text = shooter & " takes the ball outside and quickly jacks up an open three..."
                        Case 3
                            pxp.Text = shooter & " quickly dribbles into space and heaves up an open three pointer..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " quickly dishes out to " & shooter & ", who fires a wide-open three pointer..."
                        Case 2
                            pxp.Text = ballhandler & " zips a pass to " & shooter & ", who quickly launches an open three..."
                        Case 3
                            pxp.Text = ballhandler & " moves the ball to " & shooter & ", who quickly throws up a three-pointer..."
                    End Select
                End If

                time = time - 4
                Dim passraconteur As Integer = 0
                passraconteur = 0
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        vseconds(passraconteur) = vseconds(passraconteur) + 4
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        hseconds(passraconteur) = hseconds(passraconteur) + 4
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                clockadjust()
                ' Same open-three test as 60-61, with no defender and a flat +10.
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
                            ' The swish line replaces the make sound set above.
                            SoundIs = "swish"
                    End Select
                    ' Make fields for 62 match the other threes: 3 points and the possession flags
                    ' set for the caller.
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
            ' Open three by the on-court SG, the value levels 2 and up give to a lifted 16-27
            ' shot. Only a player listed as C gets the flat 20.
            Case 63
                If vballboard.Visible = True Then
                    MAXperson = 0
                    shooter = ""
                    While shooter = ""
                        ' The first Visitorteam row with SG in column 3 shoots, the same player
                        ' the 16-27 case would pick.
                        If Visitorteam.Item(3, MAXperson).Value = "SG" Then
                            shooter = Visitorteam.Item(1, MAXperson).Value
                            threepercentge = CInt(vhistory.Item(1, MAXperson).Value)
                            If Visitorteam.Item(0, MAXperson).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Visitorstats.Item(0, MAXperson).Style.ForeColor = Color.Red Or Visitorstats.Item(10, MAXperson).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats.Item(10, MAXperson).Value) > CInt(Visitorteam.Item(2, MAXperson).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            MAXperson = MAXperson + 1
                        End If
                    End While
                    MAXperson = 0
                Else
                    MAXperson = 0
                    shooter = ""
                    While shooter = ""
                        ' Home open-three SG: the first Hometeam row with SG in column 3, with the
                        ' C-only 20 rule.
                        If Hometeam.Item(3, MAXperson).Value = "SG" Then
                            shooter = Hometeam.Item(1, MAXperson).Value
                            threepercentge = CInt(hhistory.Item(1, MAXperson).Value)
                            If Hometeam.Item(0, MAXperson).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Homestats.Item(0, MAXperson).Style.ForeColor = Color.Red Or Homestats.Item(10, MAXperson).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats.Item(10, MAXperson).Value) > CInt(Hometeam.Item(2, MAXperson).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            MAXperson = MAXperson + 1
                        End If
                    End While
                    MAXperson = 0
                End If
                ' Open-three narration for the SG, solo or passing.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " dribbles quickly out and fires a wide-open three..."
                        Case 2
                            pxp.Text = shooter & " quickly takes the ball outside and jacks up an open three..."
                        Case 3
                            pxp.Text = shooter & " races into space and throws up an open three pointer..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " quickly dishes out to " & shooter & ", for a wide-open three pointer..."
                        Case 2
                            pxp.Text = ballhandler & " quickly passes out to " & shooter & ", who launches an open three..."
                        Case 3
                            pxp.Text = ballhandler & " moves the ball to " & shooter & ", who heaves up a three-pointer..."
                    End Select
                End If

                time = time - 4
                Dim passraconteur As Integer = 0
                passraconteur = 0
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        vseconds(passraconteur) = vseconds(passraconteur) + 4
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        hseconds(passraconteur) = hseconds(passraconteur) + 4
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                clockadjust()
                ' Same open-three test as 60-61 and 62.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    SoundIs = "make"

                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "!..."
                        Case 2
                            shotresolutionpxp = "GOOD! " & shooter & " buries the open three!..."
                        Case 3
                            ' As in 62, the swish line replaces the make sound.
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
                Else
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Steal after 3 seconds. Steals also come from 78-80 and 90-92, and the defensive
            ' re-roll and the level tables treat all three bands alike.
            Case 64 To 71
                ' Steal: 3 seconds come off, one fewer than a charge, foul or block, before FCSB3
                ' runs with FCSBid set to steal.
                time = time - 3
                Dim passraconteur As Integer = 0
                passraconteur = 0
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        vseconds(passraconteur) = vseconds(passraconteur) + 3
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        hseconds(passraconteur) = hseconds(passraconteur) + 3
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                clockadjust()
                FCSBid = "steal"
                FCSB3()
            ' Charge after 4 seconds, as in 28-34.
            Case 72 To 77
                ' Charge: the same 4 seconds and the same FCSB3 call as 28-34.
                time = time - 4
                Dim passraconteur As Integer = 0
                passraconteur = 0
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        vseconds(passraconteur) = vseconds(passraconteur) + 4
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        hseconds(passraconteur) = hseconds(passraconteur) + 4
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                clockadjust()
                FCSBid = "charge"
                FCSB3()
                vsubnow.Visible = True
                hsubnow.Visible = True
            ' Steal after 3 seconds, the same as 64-71.
            Case 78 To 80
                time = time - 3
                Dim passraconteur As Integer = 0
                passraconteur = 0
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        vseconds(passraconteur) = vseconds(passraconteur) + 3
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        hseconds(passraconteur) = hseconds(passraconteur) + 3
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                clockadjust()
                FCSBid = "steal"
                FCSB3()
            ' Out-of-bounds turnover, handled the same as 42-50.
            Case 81 To 83
                ' Out-of-bounds turnover, the same as 42-50 step for step, including the sound,
                ' the turnover count, the possession swap and the reset.
                SoundIs = "whistle"
                play_sound()
                ' Dice.Next(1, 9) gives 1 to 8, so the first and last lines come up 1 time in 8
                ' and the others 2 times in 8.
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
                pxp.Refresh()
                vsubnow.Visible = True
                hsubnow.Visible = True
                Dim passraconteur As Integer = 0
                If vballboard.Visible = True Then
                    MAXperson = 0
                    shooter = ""
                    While shooter = ""
                        ' The ballhandler's row gets the turnover. ballhandler must be a name in
                        ' Visitorteam column 1 for the loop to stop.
                        If Visitorteam.Item(1, MAXperson).Value = ballhandler Then
                            vTO(MAXperson) = vTO(MAXperson) + 1
                            Visitorstats.Item(8, MAXperson).Value = vTO(MAXperson)
                            Visitorstats.Refresh()
                            shooter = "turnover"
                        Else
                            MAXperson = MAXperson + 1
                        End If
                    End While
                    MAXperson = 0
                    shooter = ""
                    ' The visitors lose the ball here, before the clock step.
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    MAXperson = 0
                    shooter = ""
                    While shooter = ""
                        ' The home ballhandler's turnover goes into hTO and Homestats column 8.
                        If Hometeam.Item(1, MAXperson).Value = ballhandler Then
                            hTO(MAXperson) = hTO(MAXperson) + 1
                            Homestats.Item(8, MAXperson).Value = hTO(MAXperson)
                            Homestats.Refresh()
                            shooter = "turnover"
                        Else
                            MAXperson = MAXperson + 1
                        End If
                    End While
                    MAXperson = 0
                    shooter = ""
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If
                ' The same 3 seconds as the 42-50 turnover.
                time = time - 3
                passraconteur = 0
                passraconteur = 0
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        vseconds(passraconteur) = vseconds(passraconteur) + 3
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        hseconds(passraconteur) = hseconds(passraconteur) + 3
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                clockadjust()
                ' The same reset list as 42-50 follows, clearing ballhandler and every
                ' per-possession field.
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
            ' FCSB3 runs with FCSBid fouli after 4 seconds.
            Case 84 To 89
                ' The fouli outcome takes 4 seconds, like charges and blocks.
                time = time - 4
                Dim passraconteur As Integer = 0
                passraconteur = 0
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        vseconds(passraconteur) = vseconds(passraconteur) + 4
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        hseconds(passraconteur) = hseconds(passraconteur) + 4
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                clockadjust()
                FCSBid = "fouli"
                FCSB3()
            Case 90 To 92
                ' The third steal band, also 3 seconds, then FCSB3 with steal.
                time = time - 3
                Dim passraconteur As Integer = 0
                passraconteur = 0
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        vseconds(passraconteur) = vseconds(passraconteur) + 3
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        hseconds(passraconteur) = hseconds(passraconteur) + 3
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                clockadjust()
                FCSBid = "steal"
                FCSB3()
            ' Block after 4 seconds. The weak-side table sends contested shots to 97, which lands
            ' here.
            Case 93 To 98
                ' The block takes 4 seconds before FCSB3 runs with block.
                time = time - 4
                Dim passraconteur As Integer = 0
                passraconteur = 0
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        vseconds(passraconteur) = vseconds(passraconteur) + 4
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        hseconds(passraconteur) = hseconds(passraconteur) + 4
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                clockadjust()
                FCSBid = "block"
                FCSB3()
            ' Foul band. It also takes every re-roll value from 99 to 110.
            Case 99 To 111
                ' 111 is never produced by the re-roll, whose maximum is 110, so it arrives here
                ' only when Diceroll already held 111 on entry.
                time = time - 4
                Dim passraconteur As Integer = 0
                passraconteur = 0
                Do Until passraconteur = 12
                    If Visitorteam.Item(3, passraconteur).Value <> "" Then
                        vseconds(passraconteur) = vseconds(passraconteur) + 4
                        vminutes(passraconteur) = Math.Ceiling((vseconds(passraconteur) / 60))
                        Visitorstats.Item(0, passraconteur).Value = vminutes(passraconteur)
                    End If
                    If Hometeam.Item(3, passraconteur).Value <> "" Then
                        hseconds(passraconteur) = hseconds(passraconteur) + 4
                        hminutes(passraconteur) = Math.Ceiling((hseconds(passraconteur) / 60))
                        Homestats.Item(0, passraconteur).Value = hminutes(passraconteur)
                    End If
                    passraconteur = passraconteur + 1
                Loop
                clockadjust()
                ' The foul outcome passes foul to FCSB3 after the clock and the minutes include
                ' the 4 seconds.
                FCSBid = "foul"
                FCSB3()
        End Select
    End Sub
End Class
