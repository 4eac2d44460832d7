Partial Public Class Gamecenter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resolves one force-inside play from Diceroll, which arrives already set. Diceroll2 is the
    ''' shot roll and ballhandler names the player holding the ball. The visitors have the ball when
    ''' vballboard is visible, otherwise the home team does. The steps run in a fixed order: a
    ''' possible reroll of turnover rolls based on the ball handler's history, then a remap of the
    ''' roll by team level, then one Case that picks shooter and defender by court position,
    ''' narrates, runs the clock, and either posts the result or hands it to FCSB.
    ''' </summary>
    Sub playcall_forceinside()

        ' Shared row index for the position searches. Each search sets it back to 0 before it
        ' starts.
        Dim i As Integer = 0
        ' Cleared on entry, so outcomes that pick no shooter or defender (fouls, blocks, steals)
        ' leave both empty rather than carrying the previous play's names.
        shooter = ""
        ' Both names stay empty through the reroll and the level remap. Only the outcome cases
        ' fill them, and each search that fills one sets it back to empty just before it starts,
        ' so a name from an earlier search in the same call is never reused by accident.
        defender = ""
        ' This flag chooses the team in every branch below. It must not change until the final
        ' flip, which happens only after the stats are posted.
        If vballboard.Visible = True Then
            ' This copy is declared inside the visitor branch, and the home branch declares its
            ' own copy under the same name. Because it is a Decimal, a fractional history value
            ' keeps its fraction for the threshold tests below, so 4.5 already counts as above 4
            ' and earns the 3-in-10 reroll chance.
            Dim balldudesthroopoints As Decimal
            ' This row index reads Visitorteam and vhistory at the same time. Both grids are read
            ' at the same row number, so their rows must list the players in the same order, or
            ' the history value read for the ball handler belongs to someone else.
            Dim counter As Integer
            ' Starting at 0 matters when the search is skipped. An empty ballhandler never enters
            ' the loop, and a value of 0 meets neither the above-6 nor the above-4 threshold, so
            ' no turnover roll is rerolled on that path.
            balldudesthroopoints = 0
            counter = 0
            ' Starting empty makes the first While test compare ballhandler with an empty name.
            ' That is why an empty ballhandler skips the whole search and leaves the history value
            ' at 0.
            Dim findplayer As String = ""
            ' Finds the ball handler's row by name in column 1 (DataGridView indexing is column,
            ' then row). The loop stops only on a match, so ballhandler must name a visitor. If
            ' ballhandler is empty, the loop never runs and the history value stays 0, which rules
            ' out the reroll below.
            While findplayer <> ballhandler
                ' Each pass reads one row's name from column 1. The test is plain string equality,
                ' so the grid must hold the ball handler's name exactly as it is stored in
                ' ballhandler for the search to stop on his row.
                findplayer = Visitorteam(1, counter).Value
                ' Read on every pass, so when the loop ends it holds the value from the matching
                ' row.
                balldudesthroopoints = vhistory(8, counter).Value
                ' Advancing only on a mismatch leaves counter on the matched row, and the vhistory
                ' read in that same pass then belongs to the ball handler. For example, a match on
                ' row 3 ends the loop with counter at 3 and the history value from row 3.
                If findplayer <> ballhandler Then
                    counter = counter + 1
                End If
            End While
            'ASSISTS SIX RULE
            If Diceroll > 80 And Diceroll < 87 Or Diceroll > 95 And Diceroll < 99 Then
                ' And binds tighter than Or, so the test above reads as 81 to 86 or 96 to 98.
                ' Those are the out-of-bounds turnover, the steal and the "steali" outcomes
                ' further down. ASDiceroll is 1 to 10.
                Dim ASDiceroll As Integer = Dice.Next(1, 11)
                ' A value above 6 in the ball handler's history column 8 gives a 5-in-10 chance of
                ' a reroll. Above 4 and up to 6 gives 3 in 10. A value of 4 or less keeps the
                ' roll.
                If balldudesthroopoints > 6 Then
                    ' Example: a history value of 7 with ASDiceroll 4 rerolls the turnover roll,
                    ' while ASDiceroll 6 keeps it. The rule only changes the roll's value, not the
                    ' ball handler, so any new turnover is still charged to him.
                    If ASDiceroll <= 5 Then
                        ' The reroll is 1 to 110 over the whole outcome table, so it can land on a
                        ' turnover again. It happens before the level remap, which then applies to
                        ' the new value.
                        Diceroll = Dice.Next(1, 111)
                    End If
                ElseIf balldudesthroopoints > 4 Then
                    ' A history value of exactly 6 is not above 6, so it lands in this branch.
                    ' Then ASDiceroll 1 to 3 rerolls and 4 to 10 keep the turnover roll.
                    If ASDiceroll <= 3 Then
                        ' The new roll is not tested against this rule a second time. If it lands
                        ' on 81 to 86 or 96 to 98 again, that turnover stands, though the level
                        ' remap below can still move it.
                        Diceroll = Dice.Next(1, 111)
                    End If
                End If
            End If
            ' Drawn once per call, whatever the level. Each level band below compares it with its
            ' own cutoffs.
            Dim Bonusdice As Integer = Dice.Next(1, 101)
            ' A vlevel outside -20 to 30 matches no Case. Then no remap happens and
            ' levelshotmodifier keeps whatever value it held from the previous call.
            Select Case vlevel
                ' Every level from -20 to -3 gets the same -30 modifier and the same three remaps.
                ' A level below -20 matches none of the Cases in this Select.
                Case -20 To -3
                    ' This modifier is added to every shot percentage below. For example, a 50
                    ' shooter at this level needs Diceroll2 of 20 or less even before the
                    ' defender's value is subtracted.
                    levelshotmodifier = -30
                    ' Open-look rolls 51 to 56 are turned into contested shots. The targets 2 to
                    ' 11 land in the center band 1 to 12, 14 and 17 in the small forward band, 20
                    ' and 23 in the power forward bands, 26 in center against center, 32 in 31 to
                    ' 34, and 62 in 60 to 63.
                    If Diceroll >= 51 And Diceroll <= 56 Then
                        ' Bonusdice is 1 to 100. Select Case takes the first Case whose range
                        ' holds the value, so the eight-wide bands decide 1 to 79 and the last
                        ' band decides 80 to 100. For example, Bonusdice 9 gives 5 and 85 gives
                        ' 62.
                        Select Case Bonusdice
                            ' Bonusdice starts at 1, so this band covers 1 to 7 and turns the open
                            ' look into 2. That value is a center shot, and rolls of 6 or less in
                            ' the center band pick the opposing SF as defender.
                            Case 0 To 7 : Diceroll = 2
                            ' 5 is also a center roll of 6 or less, so the opposing SF defends it,
                            ' the same pairing as 2 above.
                            Case 8 To 15 : Diceroll = 5
                            ' 8 is a center roll of 7 or more, so the opposing PF defends, and the
                            ' shot loses the PF's history column 6 value.
                            Case 16 To 23 : Diceroll = 8
                            ' 11 is a multiple of 11, but at this level that has no effect,
                            ' because the multiples list is only tested at level 1 and above. The
                            ' opposing PF defends this center roll.
                            Case 24 To 31 : Diceroll = 11
                            ' 14 gives the SF shooter with the opposing SF defending, because the
                            ' small forward band picks the SF for 13 to 15.
                            Case 32 To 39 : Diceroll = 14
                            ' 17 keeps the SF as shooter, but 16 to 18 pick the opposing PF as
                            ' defender.
                            Case 40 To 47 : Diceroll = 17
                            ' 20 sends the play to the band where the PF shoots over the opposing
                            ' PF.
                            Case 48 To 55 : Diceroll = 20
                            ' 23 is the PF shooting over the opposing center.
                            Case 56 To 63 : Diceroll = 23
                            ' 26 is center against center, and the defending center's column 6
                            ' value comes off the shot chance.
                            Case 64 To 71 : Diceroll = 26
                            ' 32 is SF against SF. Bonusdice 72 to 79 end in this band.
                            Case 72 To 79 : Diceroll = 32
                            Case 26 To 50 : Diceroll = 40
                            Case 51 To 75 : Diceroll = 43
                            ' For example, Bonusdice 90 lands here and gives 62, a PF shot against
                            ' the opposing SF, still with the -30 modifier applied.
                            Case 76 To 101 : Diceroll = 62
                        End Select
                    ElseIf Diceroll = 35 Or Diceroll = 57 Or Diceroll = 64 Or Diceroll = 68 Then
                        ' Rolls 35, 57, 64 and 68 are automatic dunks further down. At the weaker
                        ' levels they become 82, the out-of-bounds turnover, instead.
                        Diceroll = 82 'TFMsg
                    ElseIf Diceroll >= 1 And Diceroll <= 34 Or Diceroll >= 38 And Diceroll <= 44 Or Diceroll >= 60 And Diceroll <= 63 Then
                        ' Bonusdice 1 to 20 gives the out-of-bounds turnover and 21 to 40 the
                        ' steal at 85. 41 to 60 gives -3, which passes "block" to FCSB. 61 to 100
                        ' leaves the contested roll as it was.
                        Select Case Bonusdice
                            ' Example: a contested roll of 27 with Bonusdice 15 becomes 82, the
                            ' out-of-bounds turnover charged to the ball handler, so the center
                            ' never shoots. A roll already moved by the open-look branch above
                            ' never reaches this split, because the three tests form one If and
                            ' ElseIf chain.
                            Case 0 To 20 : Diceroll = 82 'TFmsg...2+3+7
                            ' 85 lies in the steal range 83 to 86. That outcome takes
                            ' normal_turnover off the clock and hands off to FCSB.
                            Case 21 To 40 : Diceroll = 85 'countmsg...2+2
                            ' Within this sub, -3 comes only from this remap and its home-side
                            ' copy.
                            Case 41 To 60 : Diceroll = -3 'foul
                            Case 61 To 101 'blocked shot
                        End Select
                    End If
                Case -2
                    ' Level -2 remaps open looks and dunk rolls the same way as the band above,
                    ' but leaves contested shots alone.
                    levelshotmodifier = -20
                    If Diceroll >= 51 And Diceroll <= 56 Then
                        ' Example at this level: an open look of 53 with Bonusdice 70 becomes 26.
                        ' That is a center-on-center shot, which now faces the -20 modifier and
                        ' the defender's column 6 value instead of the +10 an open look gets.
                        Select Case Bonusdice
                            Case 0 To 7 : Diceroll = 2
                            Case 8 To 15 : Diceroll = 5
                            Case 16 To 23 : Diceroll = 8
                            Case 24 To 31 : Diceroll = 11
                            Case 32 To 39 : Diceroll = 14
                            Case 40 To 47 : Diceroll = 17
                            Case 48 To 55 : Diceroll = 20
                            Case 56 To 63 : Diceroll = 23
                            Case 64 To 71 : Diceroll = 26
                            Case 72 To 79 : Diceroll = 32
                            Case 26 To 50 : Diceroll = 40
                            Case 51 To 75 : Diceroll = 43
                            Case 76 To 101 : Diceroll = 62
                        End Select
                    ElseIf Diceroll = 35 Or Diceroll = 57 Or Diceroll = 64 Or Diceroll = 68 Then
                        ' So at levels -20 to -2, the rolls 35, 57, 64 and 68 never reach their
                        ' dunk cases. 65 and 69 are not in this list, so those two rolls still
                        ' dunk at every level.
                        Diceroll = 82 'TFMsg
                    End If
                Case -1
                    ' Level -1 remaps only open looks; dunk rolls stand.
                    levelshotmodifier = -10
                    ' Example: an open look of 52 with Bonusdice 60 becomes 23, a PF shot against
                    ' the opposing C, taken with the -10 modifier.
                    If Diceroll >= 51 And Diceroll <= 56 Then
                        Select Case Bonusdice
                            Case 0 To 7 : Diceroll = 2
                            Case 8 To 15 : Diceroll = 5
                            Case 16 To 23 : Diceroll = 8
                            Case 24 To 31 : Diceroll = 11
                            Case 32 To 39 : Diceroll = 14
                            Case 40 To 47 : Diceroll = 17
                            Case 48 To 55 : Diceroll = 20
                            Case 56 To 63 : Diceroll = 23
                            Case 64 To 71 : Diceroll = 26
                            Case 72 To 79 : Diceroll = 32
                            Case 26 To 50 : Diceroll = 40
                            Case 51 To 75 : Diceroll = 43
                            Case 76 To 101 : Diceroll = 62
                        End Select
                    End If
                ' Level 0 changes nothing: the modifier is 0 and the roll stands.
                Case 0
                    ' Writing 0 here also clears any modifier left from an earlier call at another
                    ' level, so a level 0 team never inherits a stale bonus or penalty.
                    levelshotmodifier = 0
                Case 1
                    ' Level 1 keeps a 0 modifier but may upgrade some rolls to an automatic dunk.
                    levelshotmodifier = 0
                    ' And binds tighter than Or, so each pair reads as a closed range and the
                    ' multiples-of-11 list counts only while the home defense selector is on index
                    ' 1. The whole list is then gated by Bonusdice 50 or less, a 1-in-2 chance.
                    ' The list includes 81 to 86 and 93 to 98, so at this level a turnover, steal
                    ' or block roll can become a dunk instead.
                    If (Diceroll >= 36 And Diceroll <= 37 Or Diceroll >= 58 And Diceroll <= 59 Or Diceroll >= 66 And Diceroll <= 67 Or Diceroll >= 70 And Diceroll <= 71 Or Diceroll >= 81 And Diceroll <= 86 Or Diceroll >= 93 And Diceroll <= 98 Or hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) AndAlso Bonusdice <= 50 Then
                        ' 57 makes the on-court player with the highest column 2 value the dunker.
                        Diceroll = 57 'dunk
                    End If
                Case 2
                    ' Level 2 adds 10 to shot percentages. It upgrades rolls with a dunk cutoff of
                    ' Bonusdice 75 or less and a contested-roll cutoff of 50 or less.
                    levelshotmodifier = 10
                    ' A roll inside the dunk list never reaches the later ElseIf bands, even when
                    ' Bonusdice misses the 75 cutoff. It then simply stays as rolled.
                    If Diceroll >= 36 And Diceroll <= 37 Or Diceroll >= 58 And Diceroll <= 59 Or Diceroll >= 66 And Diceroll <= 67 Or Diceroll >= 70 And Diceroll <= 71 Or Diceroll >= 81 And Diceroll <= 86 Or Diceroll >= 93 And Diceroll <= 98 Or hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        ' Example: a steal roll of 84 with Bonusdice 70 becomes the dunk at 57.
                        ' With Bonusdice 80 it stays 84 and the steal goes ahead.
                        If Bonusdice <= 75 Then
                            Diceroll = 57 'dunk
                        End If
                    ElseIf Diceroll >= 13 And Diceroll <= 18 Or Diceroll >= 31 And Diceroll <= 34 Or Diceroll >= 38 And Diceroll <= 41 Then
                        ' Example: a roll of 39 with Bonusdice 50 becomes 65. With Bonusdice 51 it
                        ' stays a contested SF shot against the opposing PF.
                        If Bonusdice <= 50 Then
                            ' Contested small forward rolls (13 to 18, 31 to 34, 38 to 41) become
                            ' 65, the small forward dunk.
                            Diceroll = 65
                        End If
                    ElseIf Diceroll >= 19 And Diceroll <= 24 Or Diceroll >= 42 And Diceroll <= 44 Or Diceroll >= 60 And Diceroll <= 63 Then
                        ' 44 sits in this band and also in the multiples-of-11 list. With the
                        ' hdefense selector on index 1, the dunk branch above takes it first under
                        ' the 75 cutoff, and this band never sees it.
                        If Bonusdice <= 50 Then
                            ' Contested power forward rolls (19 to 24, 42 to 44, 60 to 63) become
                            ' 69, the power forward dunk.
                            Diceroll = 69
                        End If
                    ElseIf Diceroll >= 25 And Diceroll <= 30 AndAlso Bonusdice <= 50 Then
                        ' Center-against-center rolls 25 to 30 become 55, the uncontested center
                        ' shot in 54 to 56.
                        Diceroll = 55 'open2
                    End If
                ' The branch order is the same as at level 2, so every roll is tested against the
                ' dunk list before any contested band.
                Case 3 To 30
                    ' Levels 3 to 30 add 20 and raise every upgrade to a 9-in-10 chance.
                    levelshotmodifier = 20
                    If Diceroll >= 36 And Diceroll <= 37 Or Diceroll >= 58 And Diceroll <= 59 Or Diceroll >= 66 And Diceroll <= 67 Or Diceroll >= 70 And Diceroll <= 71 Or Diceroll >= 81 And Diceroll <= 86 Or Diceroll >= 93 And Diceroll <= 98 Or hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        ' Only Bonusdice 91 to 100 leave a listed roll unchanged at these levels.
                        ' A steal roll of 85 with Bonusdice 40, for example, becomes 57 and the
                        ' possession ends with two points instead of a turnover.
                        If Bonusdice <= 90 Then
                            Diceroll = 57 'dunk
                        End If
                    ElseIf Diceroll >= 13 And Diceroll <= 18 Or Diceroll >= 31 And Diceroll <= 34 Or Diceroll >= 38 And Diceroll <= 41 Then
                        ' Example: a roll of 15 with Bonusdice 88 becomes 65. With Bonusdice 95 it
                        ' stays a contested SF shot against the opposing SF.
                        If Bonusdice <= 90 Then
                            Diceroll = 65
                        End If
                    ElseIf Diceroll >= 19 And Diceroll <= 24 Or Diceroll >= 42 And Diceroll <= 44 Or Diceroll >= 60 And Diceroll <= 63 Then
                        ' Example: a roll of 61 with Bonusdice 12 becomes 69, the PF dunk, so no
                        ' PF-against-SF shot is rolled at all.
                        If Bonusdice <= 90 Then
                            Diceroll = 69
                        End If
                    ElseIf Diceroll >= 25 And Diceroll <= 30 AndAlso Bonusdice <= 90 Then
                        ' Example: a roll of 27 with Bonusdice 60 becomes 55 and is shot as an
                        ' open center look. The make test then adds 10 instead of subtracting the
                        ' defending center's value.
                        Diceroll = 55 'open2
                    End If
            End Select

        Else 'homeside
            ' The home branch repeats the visitor steps on Hometeam, hhistory and hlevel. A change
            ' made to one half has to be copied to the other, or the two teams play the same roll
            ' under different rules.
            Dim balldudesthroopoints As Decimal
            Dim counter As Integer
            balldudesthroopoints = 0
            ' counter indexes Hometeam and hhistory together, so the rows of those two grids must
            ' list players in the same order, as on the visitor side.
            counter = 0
            Dim findplayer As String = ""
            ' Same search on the home grid. Here ballhandler must name a home player, and the loop
            ' stops only on a match.
            While findplayer <> ballhandler
                ' Each pass overwrites findplayer with one home name. The While test then sees
                ' that name before deciding whether another row is read.
                findplayer = Hometeam(1, counter).Value
                ' As on the visitor side, this ends holding the ball handler's history column 8
                ' value.
                balldudesthroopoints = hhistory(8, counter).Value
                If findplayer <> ballhandler Then
                    counter = counter + 1
                End If
            End While
            'ASSISTS SIX RULE
            If Diceroll > 80 And Diceroll < 87 Or Diceroll > 95 And Diceroll < 99 Then
                ' Same reroll rule as the visitor side: 5 in 10 above 6, 3 in 10 above 4.
                Dim ASDiceroll As Integer = Dice.Next(1, 11)
                ' Example: a home history value of 8 with ASDiceroll 4 rerolls the turnover roll.
                ' ASDiceroll 6 keeps it.
                If balldudesthroopoints > 6 Then
                    If ASDiceroll <= 5 Then
                        Diceroll = Dice.Next(1, 111)
                    End If
                ElseIf balldudesthroopoints > 4 Then
                    ' Example: a home history value of 5 with ASDiceroll 3 rerolls. ASDiceroll 4
                    ' keeps the roll.
                    If ASDiceroll <= 3 Then
                        Diceroll = Dice.Next(1, 111)
                    End If
                End If
            End If
            ' Drawn after any reroll, so a rerolled value is remapped with this fresh Bonusdice
            ' rather than with a value drawn for the first roll.
            Dim Bonusdice As Integer = Dice.Next(1, 101)
            ' Uses hlevel with the same bands as the visitors. A level outside -20 to 30 leaves
            ' levelshotmodifier at its previous value.
            Select Case hlevel
                Case -20 To -3
                    levelshotmodifier = -30
                    ' The home table matches the visitor one entry for entry. For example,
                    ' Bonusdice 30 turns a home open look into 11, a center shot against the
                    ' opposing PF.
                    If Diceroll >= 51 And Diceroll <= 56 Then
                        Select Case Bonusdice
                            Case 0 To 7 : Diceroll = 2
                            Case 8 To 15 : Diceroll = 5
                            Case 16 To 23 : Diceroll = 8
                            Case 24 To 31 : Diceroll = 11
                            Case 32 To 39 : Diceroll = 14
                            Case 40 To 47 : Diceroll = 17
                            Case 48 To 55 : Diceroll = 20
                            Case 56 To 63 : Diceroll = 23
                            Case 64 To 71 : Diceroll = 26
                            Case 72 To 79 : Diceroll = 32
                            Case 26 To 50 : Diceroll = 40
                            Case 51 To 75 : Diceroll = 43
                            Case 76 To 101 : Diceroll = 62
                        End Select
                    ElseIf Diceroll = 35 Or Diceroll = 57 Or Diceroll = 64 Or Diceroll = 68 Then
                        ' As on the visitor side, a home roll of 35, 57, 64 or 68 becomes the
                        ' out-of-bounds turnover, and the Case for that turnover charges it to the
                        ' home ball handler's row.
                        Diceroll = 82 'TFMsg
                    ElseIf Diceroll >= 1 And Diceroll <= 34 Or Diceroll >= 38 And Diceroll <= 44 Or Diceroll >= 60 And Diceroll <= 63 Then
                        ' Same split as the visitor side: turnover, steal, -3 for a block, or no
                        ' change.
                        Select Case Bonusdice
                            ' Example: Bonusdice 12 turns a contested home roll into 82, so the
                            ' home ball handler loses the ball out of bounds and no shot is taken.
                            Case 0 To 20 : Diceroll = 82 'TFmsg...2+3+7
                            Case 21 To 40 : Diceroll = 85 'countmsg...2+2
                            Case 41 To 60 : Diceroll = -3 'foul
                            Case 61 To 101 'blocked shot
                        End Select
                    End If
                Case -2
                    levelshotmodifier = -20
                    If Diceroll >= 51 And Diceroll <= 56 Then
                        ' Example: Bonusdice 45 turns a home open look into 17, an SF shot against
                        ' the opposing PF, taken with the -20 modifier.
                        Select Case Bonusdice
                            Case 0 To 7 : Diceroll = 2
                            Case 8 To 15 : Diceroll = 5
                            Case 16 To 23 : Diceroll = 8
                            Case 24 To 31 : Diceroll = 11
                            Case 32 To 39 : Diceroll = 14
                            Case 40 To 47 : Diceroll = 17
                            Case 48 To 55 : Diceroll = 20
                            Case 56 To 63 : Diceroll = 23
                            Case 64 To 71 : Diceroll = 26
                            Case 72 To 79 : Diceroll = 32
                            Case 26 To 50 : Diceroll = 40
                            Case 51 To 75 : Diceroll = 43
                            Case 76 To 101 : Diceroll = 62
                        End Select
                    ElseIf Diceroll = 35 Or Diceroll = 57 Or Diceroll = 64 Or Diceroll = 68 Then
                        Diceroll = 82 'TFMsg
                    End If
                Case -1
                    levelshotmodifier = -10
                    ' Example: Bonusdice 100 turns a home open look into 62, a PF shot against the
                    ' opposing SF, taken with the -10 modifier.
                    If Diceroll >= 51 And Diceroll <= 56 Then
                        Select Case Bonusdice
                            Case 0 To 7 : Diceroll = 2
                            Case 8 To 15 : Diceroll = 5
                            Case 16 To 23 : Diceroll = 8
                            Case 24 To 31 : Diceroll = 11
                            Case 32 To 39 : Diceroll = 14
                            Case 40 To 47 : Diceroll = 17
                            Case 48 To 55 : Diceroll = 20
                            Case 56 To 63 : Diceroll = 23
                            Case 64 To 71 : Diceroll = 26
                            Case 72 To 79 : Diceroll = 32
                            Case 26 To 50 : Diceroll = 40
                            Case 51 To 75 : Diceroll = 43
                            Case 76 To 101 : Diceroll = 62
                        End Select
                    End If
                Case 0
                    levelshotmodifier = 0
                Case 1
                    ' Level 1 also writes 0, so a modifier left by another level never carries
                    ' into this call.
                    levelshotmodifier = 0
                    ' Same gate as the visitor level 1 rule, with the Vdefense selector on index 1.
                    If (Diceroll >= 36 And Diceroll <= 37 Or Diceroll >= 58 And Diceroll <= 59 Or Diceroll >= 66 And Diceroll <= 67 Or Diceroll >= 70 And Diceroll <= 71 Or Diceroll >= 81 And Diceroll <= 86 Or Diceroll >= 93 And Diceroll <= 98 Or Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) AndAlso Bonusdice <= 50 Then
                        ' The selector tested here is Vdefense, where the visitor copy of this
                        ' rule tests hdefense.
                        Diceroll = 57 'dunk
                    End If
                Case 2
                    levelshotmodifier = 10
                    ' Same level 2 cutoffs as the visitor side: 75 for dunk rolls and 50 for
                    ' contested rolls.
                    If Diceroll >= 36 And Diceroll <= 37 Or Diceroll >= 58 And Diceroll <= 59 Or Diceroll >= 66 And Diceroll <= 67 Or Diceroll >= 70 And Diceroll <= 71 Or Diceroll >= 81 And Diceroll <= 86 Or Diceroll >= 93 And Diceroll <= 98 Or Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        ' Example: a home roll of 97 with Bonusdice 75 becomes 57. With Bonusdice
                        ' 76 it stays 97, and the "steali" hand-off follows.
                        If Bonusdice <= 75 Then
                            Diceroll = 57 'dunk
                        End If
                    ElseIf Diceroll >= 13 And Diceroll <= 18 Or Diceroll >= 31 And Diceroll <= 34 Or Diceroll >= 38 And Diceroll <= 41 Then
                        ' Example: a home roll of 33 with Bonusdice 20 becomes 65. With the
                        ' Vdefense selector on index 1, 33 is caught by the dunk branch first and
                        ' becomes 57 instead.
                        If Bonusdice <= 50 Then
                            Diceroll = 65
                        End If
                    ElseIf Diceroll >= 19 And Diceroll <= 24 Or Diceroll >= 42 And Diceroll <= 44 Or Diceroll >= 60 And Diceroll <= 63 Then
                        ' Example: a home roll of 22 is on the multiples list, so with the
                        ' Vdefense selector on index 1 it is tested for the dunk first and never
                        ' reaches this band. With the selector elsewhere, Bonusdice 50 or less
                        ' makes it 69.
                        If Bonusdice <= 50 Then
                            Diceroll = 69
                        End If
                    ElseIf Diceroll >= 25 And Diceroll <= 30 AndAlso Bonusdice <= 50 Then
                        ' Example: a home roll of 25 with Bonusdice 50 becomes 55. With Bonusdice
                        ' 51 it stays a center-on-center shot.
                        Diceroll = 55 'open2
                    End If
                ' Home levels 3 to 30 mirror the visitor band, except that the Vdefense selector
                ' gates the multiples of 11.
                Case 3 To 30
                    levelshotmodifier = 20
                    ' Same level 3 to 30 cutoffs as the visitor side: 90 on every band.
                    If Diceroll >= 36 And Diceroll <= 37 Or Diceroll >= 58 And Diceroll <= 59 Or Diceroll >= 66 And Diceroll <= 67 Or Diceroll >= 70 And Diceroll <= 71 Or Diceroll >= 81 And Diceroll <= 86 Or Diceroll >= 93 And Diceroll <= 98 Or Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100) Then
                        ' Example: a home roll of 70 with Bonusdice 90 becomes 57. Bonusdice 91
                        ' leaves it as a "blocki" hand-off.
                        If Bonusdice <= 90 Then
                            Diceroll = 57 'dunk
                        End If
                    ElseIf Diceroll >= 13 And Diceroll <= 18 Or Diceroll >= 31 And Diceroll <= 34 Or Diceroll >= 38 And Diceroll <= 41 Then
                        ' Example: a home roll of 34 with Bonusdice 89 becomes 65. With the
                        ' Vdefense selector on index 1 it never gets here, because 33 and 44 are
                        ' the only multiples of 11 near this band and 34 is not one of them, so it
                        ' does get here either way.
                        If Bonusdice <= 90 Then
                            Diceroll = 65
                        End If
                    ElseIf Diceroll >= 19 And Diceroll <= 24 Or Diceroll >= 42 And Diceroll <= 44 Or Diceroll >= 60 And Diceroll <= 63 Then
                        ' Example: a home roll of 42 with Bonusdice 5 becomes 69. A roll of 44
                        ' goes to the dunk branch first when the Vdefense selector is on index 1.
                        If Bonusdice <= 90 Then
                            Diceroll = 69
                        End If
                    ElseIf Diceroll >= 25 And Diceroll <= 30 AndAlso Bonusdice <= 90 Then
                        ' Example: a home roll of 30 with Bonusdice 90 becomes 55, the open center
                        ' look.
                        Diceroll = 55 'open2
                    End If
            End Select

        End If 'homeordraft
        ' Diceroll now selects the outcome. The shot cases leave their result in the shot fields
        ' and return. The dunk and out-of-bounds cases post everything, reset the shot fields and
        ' exit. The remaining cases run the clock and hand off to FCSB with an FCSBid. A value
        ' that matches no Case, such as 0, changes nothing at all, not even the clock.
        Select Case Diceroll
            ' No shooter or defender is picked in this case, so both are still empty when FCSB
            ' runs.
            Case -3
                ' Every outcome first takes its time off the game clock and adds the same seconds
                ' to each on-court player on both teams, so player minutes stay in step with the
                ' clock.
                time -= normal_setup 'foul
                ' i22 runs over the twelve grid rows 0 to 11. vseconds, hseconds, vminutes and
                ' hminutes use the same row numbers as the grids, so a player's time follows his
                ' grid row.
                Dim i22 As Integer = 0
                ' Rows 0 to 11 are scanned. A row counts as on court when its column 3 position
                ' cell isn't empty.
                For i22 = 0 To 11
                    ' A row gains seconds only while its column 3 position cell is filled, so a
                    ' benched player's time stays frozen until he is given a position again.
                    If Visitorteam(3, i22).Value <> "" Then
                        vseconds(i22) += normal_setup
                        ' Minutes are shown rounded up, so 61 seconds shows as 2 and 120 seconds
                        ' also shows as 2.
                        vminutes(i22) = Math.Ceiling(vseconds(i22) / 60)
                        ' Minutes land in stats column 0. The shot searches read this cell's fore
                        ' color, and red there halves a shooter's percentage.
                        Visitorstats(0, i22).Value = vminutes(i22)
                    End If
                    ' Home rows are checked in the same pass, so both teams' on-court players gain
                    ' exactly the seconds the game clock lost.
                    If Hometeam(3, i22).Value <> "" Then
                        hseconds(i22) += normal_setup
                        hminutes(i22) = Math.Ceiling(hseconds(i22) / 60)
                        Homestats(0, i22).Value = hminutes(i22)
                    End If
                Next
                ' clockadjust runs only after the game clock and every player's seconds have
                ' moved, so it sees the new values.
                clockadjust()
                ' FCSB reads FCSBid, so the id must be in place before the call.
                FCSBid = "block"
                ' Both teams' minutes must be updated before FCSB runs, because FCSB is the last
                ' step of this outcome.
                FCSB()
                Exit Sub
            Case -2
                SoundIs = "dunk"
                ' play_sound is called at once here, while the jump-shot cases only set SoundIs.
                play_sound()
                ' Case -2 is a made shooting guard dunk. No remap in this sub produces -2, so it
                ' can only arrive as the entry value.
                If vballboard.Visible = True Then
                    ' i is the shared row index. It is zeroed before the search and again after
                    ' it, so the next search in this sub starts from row 0.
                    i = 0
                    shooter = ""
                    ' The search stops only on a match, so the team with the ball must have an SG
                    ' on court.
                    While shooter = ""
                        ' Column 3 is matched for the position being played now. Column 0, tested
                        ' next, is checked against a different position letter for the
                        ' out-of-position rule.
                        If Visitorteam(3, i).Value = "SG" Then
                            shooter = Visitorteam(1, i).Value
                            ' CInt turns the history cell into a whole number before any
                            ' adjustment is applied to it.
                            twopercentage = CInt(vhistory(0, i).Value)
                            ' A natural center (column 0 "C") playing the guard spot has his
                            ' percentage set to 20 before the fatigue checks.
                            If Visitorteam(0, i).Value = "C" Then
                                twopercentage = 20
                            End If
                            ' A red minutes cell (column 0) or an aqua points cell (column 10)
                            ' halves the percentage. Otherwise, scoring above the column 2 value
                            ' costs 10. For example, 48 becomes 24 in the first case and 38 in the
                            ' second. Halving wins when both conditions hold, because it is tested
                            ' first.
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            ' The index moves only on a mismatch, so the loop ends with i on the
                            ' SG's row and the percentage read from that row.
                            i = i + 1
                        End If
                    End While
                    ' Zeroed so the next search in this case starts from row 0.
                    i = 0
                Else
                    i = 0
                    shooter = ""
                    While shooter = ""
                        ' Home copy of the SG search. It reads hhistory, the Homestats colors and
                        ' Hometeam column 2 for the same adjustments.
                        If Hometeam(3, i).Value = "SG" Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Hometeam(0, i).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                End If
                ' A solo dunk when the ball handler is the chosen shooter; otherwise the handler
                ' passes to him.
                If ballhandler = shooter Then
                    ' Dice.Next(1, 4) gives 1 to 3, one value for each message below.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " breaks the press, goes up and JAMS it home!"
                        Case 2
                            pxp.Text = shooter + " breaks the press, elevates and SLAMS home the finish!"
                        Case 3
                            pxp.Text = shooter + " breaks the press, races up the court and slams it home!"
                    End Select
                Else
                    ' The pass messages name the current ballhandler as the passer, so he must
                    ' still hold the passer's name here and is cleared only later.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            ' This wording leaves ballhandler and shooter different, so the assist
                            ' check below credits the passer.
                            pxp.Text = ballhandler + " beats the press with a beautiful pass to " + shooter + ", who SLAMS it home!"
                        Case 2
                            pxp.Text = ballhandler + " beats the press with a beautiful pass to " + shooter + ", who fakes a shot, spins, drives, and DUNKS!"
                            ' This is the only pass wording that makes the shooter the ball
                            ' handler. The assist check below then finds the two names equal, so
                            ' this play credits no assist.
                            ballhandler = shooter
                        Case 3
                            ' As with the first message, the passer keeps his own name and earns
                            ' the assist.
                            pxp.Text = ballhandler + " beats the press with a beautiful pass to " + shooter + ", who HAMMERS home the dunk!"
                    End Select
                End If
                ' Diceroll2 of 0 marks the dunk as made without any shot roll.
                Diceroll2 = 0
                ' Made dunks and layups take normal_max off the clock, not normal_setup.
                time -= normal_max
                ' Same clock loop as the other outcomes, but each on-court row gains normal_max
                ' seconds instead of normal_setup.
                Dim i23 As Integer = 0
                For i23 = 0 To 11
                    ' Visitor and home rows are handled in the same pass, so both teams stay in
                    ' step with the game clock.
                    If Visitorteam(3, i23).Value <> "" Then
                        vseconds(i23) += normal_max
                        vminutes(i23) = Math.Ceiling(vseconds(i23) / 60)
                        Visitorstats(0, i23).Value = vminutes(i23)
                    End If
                    If Hometeam(3, i23).Value <> "" Then
                        hseconds(i23) += normal_max
                        hminutes(i23) = Math.Ceiling(hseconds(i23) / 60)
                        Homestats(0, i23).Value = hminutes(i23)
                    End If
                Next
                clockadjust()
                ' findplayer only serves as a stop flag, set to "good" on a match. counter ends on
                ' the shooter's row.
                Dim findplayer As String = ""
                Dim counter As Integer = 0
                ' vballboard has not been flipped yet, so this test still picks the team that
                ' scored.
                If vballboard.Visible = True Then
                    findplayer = ""
                    counter = 0
                    While findplayer = ""
                        ' Finds the shooter's row. shooter was just read from this same grid, so
                        ' the search ends on a match.
                        If Visitorteam(1, counter).Value = shooter Then
                            findplayer = "good"
                        Else
                            counter = counter + 1
                        End If
                    End While
                    findplayer = ""
                    ' The score and box line are posted directly here, unlike the jump shots,
                    ' which only set result fields.
                    vscore = vscore + 2
                    ' Assigning the numeric score to Text shows it on the board, and Refresh
                    ' repaints the scoreboard at once.
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    ' vpoints, vFGA and vFGM are indexed by grid row, so these arrays and the grid
                    ' rows must stay aligned.
                    vpoints(counter) = vpoints(counter) + 2
                    ' A dunk is one attempt and one make, so vFGA and vFGM rise together and the
                    ' made-attempted cell shows, for example, 3-5 after a 2-4 start.
                    vFGA(counter) = vFGA(counter) + 1
                    vFGM(counter) = vFGM(counter) + 1
                    ' The cell is set from vpoints, so the array holds the running total and the
                    ' cell is only a copy of it.
                    Visitorstats(10, counter).Value = vpoints(counter)
                    If Visitorstats(10, counter).Value > Visitorteam(2, counter).Value Then
                        ' Points above the column 2 value turn gold. The next test turns them aqua
                        ' at double or more, and because it runs second, aqua overrides gold. With
                        ' 10 in column 2, 12 points shows gold and 20 shows aqua. With 0 in column
                        ' 2, the first basket already shows aqua. An aqua points cell halves this
                        ' player's percentage on every later shot in the position searches.
                        Visitorstats(10, counter).Style.ForeColor = Color.Gold
                    End If
                    ' Another example: with 8 in column 2, 10 points turns the cell gold and 16
                    ' turns it aqua.
                    If Visitorstats(10, counter).Value >= Visitorteam(2, counter).Value * 2 Then
                        Visitorstats(10, counter).Style.ForeColor = Color.Aqua
                    End If
                    ' Field goals show as made-attempted, for example 5-9.
                    Visitorstats(1, counter).Value = vFGM(counter) & "-" & vFGA(counter)
                    ' An assist goes to the ball handler only when someone else scored.
                    If ballhandler <> shooter Then
                        ' findplayer2 becomes the ball handler's row, and findplayer22 is its stop
                        ' flag.
                        Dim findplayer2 As Integer = 0
                        Dim findplayer22 As String = ""
                        findplayer2 = 0
                        findplayer22 = ""
                        While findplayer22 = ""
                            ' ballhandler must name a player in this grid; the search stops only
                            ' on a match.
                            If Visitorteam(1, findplayer2).Value = ballhandler Then
                                findplayer22 = "good"
                            Else
                                findplayer2 = findplayer2 + 1
                            End If
                        End While
                        findplayer22 = ""
                        ' vAST is indexed by the ball handler's row and mirrored into stats column
                        ' 5.
                        vAST(findplayer2) = vAST(findplayer2) + 1
                        ' Stats column 5 is overwritten from vAST each time, never added to in
                        ' place, so the array stays the one true count.
                        Visitorstats(5, findplayer2).Value = vAST(findplayer2)
                    End If
                    ' Repaints the visitor grid now. Both grids are repainted again after the
                    ' branch.
                    Visitorstats.Refresh()
                Else
                    findplayer = ""
                    counter = 0
                    While findplayer = ""
                        ' Home shooter row search. shooter was just read from Hometeam, so a
                        ' matching row exists.
                        If Hometeam(1, counter).Value = shooter Then
                            findplayer = "good"
                        Else
                            counter = counter + 1
                        End If
                    End While
                    findplayer = ""
                    ' hscore and the home arrays mirror the visitor ones and are indexed by
                    ' Hometeam row.
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(counter) = hpoints(counter) + 2
                    hFGA(counter) = hFGA(counter) + 1
                    hFGM(counter) = hFGM(counter) + 1
                    Homestats(10, counter).Value = hpoints(counter)
                    ' The same gold and aqua thresholds are checked against Hometeam column 2.
                    If Homestats(10, counter).Value > Hometeam(2, counter).Value Then
                        Homestats(10, counter).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, counter).Value >= Hometeam(2, counter).Value * 2 Then
                        Homestats(10, counter).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, counter).Value = hFGM(counter) & "-" & hFGA(counter)
                    ' A home assist goes to the ball handler's Hometeam row and is mirrored into
                    ' Homestats column 5.
                    If ballhandler <> shooter Then
                        Dim findplayer2 As Integer = 0
                        Dim findplayer22 As String = ""
                        findplayer2 = 0
                        findplayer22 = ""
                        While findplayer22 = ""
                            If Hometeam(1, findplayer2).Value = ballhandler Then
                                findplayer22 = "good"
                            Else
                                findplayer2 = findplayer2 + 1
                            End If
                        End While
                        findplayer22 = ""
                        hAST(findplayer2) = hAST(findplayer2) + 1
                        Homestats(5, findplayer2).Value = hAST(findplayer2)
                    End If
                    Homestats.Refresh()
                End If

                ' Both grids are repainted whichever team scored.
                Visitorstats.Refresh()
                Homestats.Refresh()
                'reset ballhandler and flip board
                ballhandler = ""
                ' The flip has to come after all the stat updates above, because each of them
                ' picks the team by vballboard.Visible. Flipping earlier would post the points to
                ' the wrong side.
                If vballboard.Visible = True Then
                    ' With hballboard showing, the next play call treats the home team as holding
                    ' the ball.
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    ' A home basket gives the ball to the visitors.
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If
                ' Clears every per-shot field so the next possession starts from zero. Nothing is
                ' left for later result handling after a dunk.
                shotresult = False
                ' possessionflip goes back to False because this case has already flipped
                ' possession itself, and nothing is left for later code to flip.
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
                ' levelshotmodifier is not part of this reset. It keeps its value until a level
                ' Case writes it again.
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
                ' Fouler is cleared along with the rest. This sub never sets it to anything but an
                ' empty name.
                Fouler = ""
                shooter = ""
                defender = ""
                Exit Sub
            Case -1
                ' Case -1 is the point guard's made layup. Like -2, it can only arrive as the
                ' entry value.
                SoundIs = "make"
                ' The make sound plays at once, as the dunk sound does in Case -2.
                play_sound()
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        ' The team with the ball must have a PG on court, or the search never
                        ' stops.
                        If Visitorteam(3, i).Value = "PG" Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            If Visitorteam(0, i).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                Else
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, i).Value = "PG" Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Hometeam(0, i).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                End If
                ' Same solo-or-pass split as the SG dunk, with layup wording.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " breaks the press, goes up and lays it in!"
                        Case 2
                            pxp.Text = shooter + " breaks the press, elevates and lays it in for two!"
                        Case 3
                            pxp.Text = shooter + " breaks the press, races up the court and finger-rolls it home!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " beats the press with a beautiful pass to " + shooter + ", who lays it up and in!"
                        Case 2
                            pxp.Text = ballhandler + " beats the press with a beautiful pass to " + shooter + ", who hesitates, spins, drives, and lays it in!"
                            ' As in the dunk case, this wording makes the shooter the ball
                            ' handler, so no assist is credited below.
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler + " beats the press with a beautiful pass to " + shooter + ", who reverses and lays it in! Beautiful!"
                    End Select
                End If
                Diceroll2 = 0
                time -= normal_max
                Dim i24 As Integer = 0
                For i24 = 0 To 11
                    If Visitorteam(3, i24).Value <> "" Then
                        vseconds(i24) += normal_max
                        vminutes(i24) = Math.Ceiling(vseconds(i24) / 60)
                        Visitorstats(0, i24).Value = vminutes(i24)
                    End If
                    If Hometeam(3, i24).Value <> "" Then
                        hseconds(i24) += normal_max
                        hminutes(i24) = Math.Ceiling(hseconds(i24) / 60)
                        Homestats(0, i24).Value = hminutes(i24)
                    End If
                Next
                clockadjust()
                ' The posting below matches the dunk cases: two points, one attempt and one make
                ' for the PG, and an assist when the passer differs from the scorer.
                Dim findplayer As String = ""
                Dim counter As Integer = 0
                If vballboard.Visible = True Then
                    findplayer = ""
                    counter = 0
                    While findplayer = ""
                        If Visitorteam(1, counter).Value = shooter Then
                            findplayer = "good"
                        Else
                            counter = counter + 1
                        End If
                    End While
                    findplayer = ""
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(counter) = vpoints(counter) + 2
                    vFGA(counter) = vFGA(counter) + 1
                    vFGM(counter) = vFGM(counter) + 1
                    Visitorstats(10, counter).Value = vpoints(counter)
                    If Visitorstats(10, counter).Value > Visitorteam(2, counter).Value Then
                        Visitorstats(10, counter).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, counter).Value >= Visitorteam(2, counter).Value * 2 Then
                        Visitorstats(10, counter).Style.ForeColor = Color.Aqua
                    End If
                    Visitorstats(1, counter).Value = vFGM(counter) & "-" & vFGA(counter)
                    If ballhandler <> shooter Then
                        Dim findplayer2 As Integer = 0
                        Dim findplayer22 As String = ""
                        findplayer2 = 0
                        findplayer22 = ""
                        While findplayer22 = ""
                            If Visitorteam(1, findplayer2).Value = ballhandler Then
                                findplayer22 = "good"
                            Else
                                findplayer2 = findplayer2 + 1
                            End If
                        End While
                        findplayer22 = ""
                        vAST(findplayer2) = vAST(findplayer2) + 1
                        Visitorstats(5, findplayer2).Value = vAST(findplayer2)
                    End If
                    Visitorstats.Refresh()
                Else
                    findplayer = ""
                    counter = 0
                    While findplayer = ""
                        If Hometeam(1, counter).Value = shooter Then
                            findplayer = "good"
                        Else
                            counter = counter + 1
                        End If
                    End While
                    findplayer = ""
                    ' A home layup adds 2 to hscore before the per-row home arrays are updated.
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(counter) = hpoints(counter) + 2
                    hFGA(counter) = hFGA(counter) + 1
                    hFGM(counter) = hFGM(counter) + 1
                    Homestats(10, counter).Value = hpoints(counter)
                    If Homestats(10, counter).Value > Hometeam(2, counter).Value Then
                        Homestats(10, counter).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, counter).Value >= Hometeam(2, counter).Value * 2 Then
                        Homestats(10, counter).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, counter).Value = hFGM(counter) & "-" & hFGA(counter)
                    If ballhandler <> shooter Then
                        Dim findplayer2 As Integer = 0
                        Dim findplayer22 As String = ""
                        findplayer2 = 0
                        findplayer22 = ""
                        While findplayer22 = ""
                            If Hometeam(1, findplayer2).Value = ballhandler Then
                                findplayer22 = "good"
                            Else
                                findplayer2 = findplayer2 + 1
                            End If
                        End While
                        findplayer22 = ""
                        hAST(findplayer2) = hAST(findplayer2) + 1
                        Homestats(5, findplayer2).Value = hAST(findplayer2)
                    End If
                    Homestats.Refresh()
                End If

                Visitorstats.Refresh()
                Homestats.Refresh()
                'reset ballhandler and flip board
                ballhandler = ""
                If vballboard.Visible = True Then
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If
                ' This reset list matches the dunk cases. All of it runs before Exit Sub, so the
                ' next call starts with no shot fields carried over.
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
            ' The center band also receives 2, 5, 8 and 11 from the open-look table at levels -20
            ' to -1.
            Case 1 To 12
                If vballboard.Visible = True Then
                    ' Center shot. The team with the ball needs a C on court.
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "C" Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            ' Here a natural guard (column 0 "G") playing center drops to 20.
                            If Visitorteam(0, i).Value = "G" Then
                                twopercentage = 20
                            End If
                            ' Example: a natural guard at center starts at 20, and an aqua points
                            ' cell then halves that to 10.
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    'find nearest opposing big to shooter
                    i = 0
                    ' The defender is the opposing SF for rolls 1 to 6 and the PF for 7 to 12. The
                    ' team on defense must have that position on court, because the search stops
                    ' only on a match.
                    defender = ""
                    While defender = ""
                        ' And binds before Or, so each clause pairs one position with one roll
                        ' range. The first row that meets either clause becomes the defender, and
                        ' rows are scanned from 0 upward.
                        If Hometeam(3, i).Value = "SF" And Diceroll <= 6 Or Hometeam(3, i).Value = "PF" And Diceroll >= 7 Then
                            defender = Hometeam(1, i).Value
                            ' Dpercentage is the defender's history column 6 value and is
                            ' subtracted from the shot chance.
                            Dpercentage = hhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                Else
                    ' Home center search with the same natural-guard rule.
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, i).Value = "C" Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Hometeam(0, i).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    'find nearest opposing big to shooter
                    i = 0
                    defender = ""
                    While defender = ""
                        ' Visitor defender for a home center: the SF for rolls 1 to 6, the PF for
                        ' 7 to 12.
                        If Visitorteam(3, i).Value = "SF" And Diceroll <= 6 Or Visitorteam(3, i).Value = "PF" And Diceroll >= 7 Then
                            defender = Visitorteam(1, i).Value
                            Dpercentage = vhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                End If
                ' True when the ball handler is himself the center, and the narration then
                ' describes a solo move.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " works inside, turns and fires a jumper over " + defender + "..."
                        Case 2
                            pxp.Text = shooter + " backs in on " + defender + ", now turns and shoots..."
                        Case 3
                            pxp.Text = shooter + " dribbles into the paint, then puts a shot up on " + defender + "..."
                    End Select
                Else
                    ' In the pass wording, the ball handler stays the passer in messages 1 and 3.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " passes down low to " + shooter + ", who fires a short jumper over " + defender + "..."
                        Case 2
                            pxp.Text = ballhandler + " feeds " + shooter + " in the paint, who backs in and shoots on " + defender + "..."
                            ' After this line, ballhandler and shooter are equal for the result
                            ' handling that follows.
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler + " dishes inside to " + shooter + ", guarded by " + defender + ", now " + shooter + " muscles up a shot..."
                    End Select
                End If
                ' Shots take normal_setup now. The extratimeremoved of 2 set below is left in
                ' place for later handling.
                time -= normal_setup
                ' Shots take normal_setup for each on-court row on both teams.
                Dim i25 As Integer = 0
                For i25 = 0 To 11
                    If Visitorteam(3, i25).Value <> "" Then
                        vseconds(i25) += normal_setup
                        vminutes(i25) = Math.Ceiling(vseconds(i25) / 60)
                        Visitorstats(0, i25).Value = vminutes(i25)
                    End If
                    If Hometeam(3, i25).Value <> "" Then
                        hseconds(i25) += normal_setup
                        hminutes(i25) = Math.Ceiling(hseconds(i25) / 60)
                        Homestats(0, i25).Value = hminutes(i25)
                    End If
                Next
                ' The clock moves before the shot is resolved, so the make or miss always comes
                ' after the time has run.
                clockadjust()
                ' Makes when Diceroll2 is at or under the percentage plus the level modifier minus
                ' the defender's value. For example, 50 + 10 - 8 = 52, so 52 makes and 53 misses.
                ' A large defender value can push the target to 0 or below, which no positive
                ' Diceroll2 meets.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then '  make
                    ' Only the sound name is set in this branch. play_sound is not called here,
                    ' unlike in the dunk cases.
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! " + shooter + " with the hard-fought bucket..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " + shooter + " with the nice shot..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " + shooter + " hits the inside shot..."
                    End Select
                    ' A make only fills the result fields and asks for the possession flip. The
                    ' score itself isn't posted in this sub.
                    FGmade = 1
                    ' FGAresult 1, FGmade 1 and shotpointresults 2 together describe one made
                    ' two-point attempt.
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    ' possessionflip asks for the flip instead of doing it, so vballboard still
                    ' shows the shooting team when this sub returns.
                    possessionflip = True
                    shotresult = True
                    ' clearballhandler is set only on a make. The miss path leaves it as it was.
                    clearballhandler = True
                Else 'miss
                    ' A miss sets only the attempt and the extra time. FGmade and shotpointresults
                    ' are not written on this path.
                    FGAresult = 1
                    extratimeremoved = 2
                    ' A miss goes to checkrebound before shotresult is set.
                    checkrebound()
                    ' shotresult is set after checkrebound returns, on the miss path as on the
                    ' make path.
                    shotresult = True
                End If
            ' The SF band also receives 14 and 17 from the open-look table.
            Case 13 To 18
                If vballboard.Visible = True Then
                    ' Small forward shot. Unlike the center and guard cases, there is no
                    ' out-of-position override here.
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "SF" Then
                            shooter = Visitorteam(1, i).Value
                            ' With no out-of-position rule in this case, the SF's percentage comes
                            ' straight from vhistory column 0 before the fatigue checks.
                            twopercentage = CInt(vhistory(0, i).Value)
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    'find nearest opposing big to shooter
                    i = 0
                    defender = ""
                    While defender = ""
                        ' The defender is the opposing SF for 13 to 15 and the PF for 16 to 18.
                        If Hometeam(3, i).Value = "SF" And Diceroll <= 15 Or Hometeam(3, i).Value = "PF" And Diceroll >= 16 Then
                            defender = Hometeam(1, i).Value
                            Dpercentage = hhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                Else
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, i).Value = "SF" Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    'find nearest opposing big to shooter
                    i = 0
                    defender = ""
                    While defender = ""
                        ' The home SF shooter faces the visitor SF on 13 to 15 and the visitor PF
                        ' on 16 to 18.
                        If Visitorteam(3, i).Value = "SF" And Diceroll <= 15 Or Visitorteam(3, i).Value = "PF" And Diceroll >= 16 Then
                            defender = Visitorteam(1, i).Value
                            Dpercentage = vhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " goes inside on " + defender + ", dribbles hard and shoots..."
                        Case 2
                            pxp.Text = shooter + " works inside, guarded by " + defender + "... now " + shooter + " puts up a shot..."
                        Case 3
                            pxp.Text = shooter + " drives and shoots over " + defender + "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " passes to " + shooter + " in the paint, who looks and fires over " + defender + "..."
                        Case 2
                            pxp.Text = ballhandler + " passes down low to " + shooter + ", who puts up a shot over " + defender + "..."
                            ' This pass wording sets ballhandler to shooter, so later handling
                            ' sees no separate passer.
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler + " sends the ball inside to " + shooter + ", who pump-fakes and puts up a tough shot against " + defender + "..."
                    End Select
                End If
                time -= normal_setup
                Dim i26 As Integer = 0
                For i26 = 0 To 11
                    If Visitorteam(3, i26).Value <> "" Then
                        vseconds(i26) += normal_setup
                        vminutes(i26) = Math.Ceiling(vseconds(i26) / 60)
                        Visitorstats(0, i26).Value = vminutes(i26)
                    End If
                    If Hometeam(3, i26).Value <> "" Then
                        hseconds(i26) += normal_setup
                        hminutes(i26) = Math.Ceiling(hseconds(i26) / 60)
                        Homestats(0, i26).Value = hminutes(i26)
                    End If
                Next
                clockadjust()
                ' Example: an SF at 46 with an aqua points cell halves to 23. At level 2 with a
                ' defender value of 5 the target is 23 + 10 - 5 = 28.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then '  make
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A nice move by " + shooter + "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " + shooter + " with the points in the paint..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " + shooter + " with the tough bucket..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else 'miss
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' A roll of 18 is already taken by 13 To 18, so this branch runs for 19 to 21: power
            ' forward against power forward.
            Case 18 To 21
                ' Rolls 19 to 21 come here, and so does 20 from the open-look table.
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "PF" Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            ' A natural guard playing power forward drops to 20.
                            If Visitorteam(0, i).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    'find nearest opposing big to shooter
                    i = 0
                    defender = ""
                    While defender = ""
                        ' The opposing PF must be on court.
                        If Hometeam(3, i).Value = "PF" Then
                            defender = Hometeam(1, i).Value
                            Dpercentage = hhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                Else
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, i).Value = "PF" Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Hometeam(0, i).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    'find nearest opposing big to shooter
                    i = 0
                    defender = ""
                    While defender = ""
                        ' Home PF shooter. The visitor PF must be on court to end this search.
                        If Visitorteam(3, i).Value = "PF" Then
                            defender = Visitorteam(1, i).Value
                            Dpercentage = vhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " wants to go inside... " + shooter + "  drives in and fires a shot against " + defender + "..."
                        Case 2
                            pxp.Text = shooter + " goes inside hard and shoots on " + defender + "..."
                        Case 3
                            pxp.Text = shooter + " drives in and takes a tough shot over " + defender + "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " throws it in to " + shooter + ", who backs in and shoots a jumper over " + defender + "..."
                        Case 2
                            pxp.Text = ballhandler + " dishes inside to " + shooter + ", who backs in on " + defender + " and shoots..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler + " sends the ball inside to " + shooter + ", who establishes position on " + defender + ", then turns and shoots..."
                    End Select
                End If
                time -= normal_setup
                Dim i27 As Integer = 0
                For i27 = 0 To 11
                    If Visitorteam(3, i27).Value <> "" Then
                        vseconds(i27) += normal_setup
                        vminutes(i27) = Math.Ceiling(vseconds(i27) / 60)
                        Visitorstats(0, i27).Value = vminutes(i27)
                    End If
                    If Hometeam(3, i27).Value <> "" Then
                        hseconds(i27) += normal_setup
                        hminutes(i27) = Math.Ceiling(hseconds(i27) / 60)
                        Homestats(0, i27).Value = hminutes(i27)
                    End If
                Next
                clockadjust()
                ' Example: a PF at 50 at level -1 facing a defender value of 12 gets 50 - 10 - 12
                ' = 28, so a Diceroll2 of 28 makes and 29 misses.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then '  make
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
                Else 'miss
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Rolls 22 to 24 come here, and so does 23 from the open-look table.
            Case 22 To 24
                ' Power forward against the opposing center.
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "PF" Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            If Visitorteam(0, i).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    'find nearest opposing big to shooter
                    i = 0
                    defender = ""
                    While defender = ""
                        ' The opposing C must be on court.
                        If Hometeam(3, i).Value = "C" Then
                            defender = Hometeam(1, i).Value
                            Dpercentage = hhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                Else
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, i).Value = "PF" Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Hometeam(0, i).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    'find nearest opposing big to shooter
                    i = 0
                    defender = ""
                    While defender = ""
                        ' Home PF against the visitor C. The visitor C must be on court.
                        If Visitorteam(3, i).Value = "C" Then
                            defender = Visitorteam(1, i).Value
                            Dpercentage = vhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " wants to go inside... " + shooter + "  drives in and fires a shot against " + defender + "..."
                        Case 2
                            pxp.Text = shooter + " goes inside hard and shoots on " + defender + "..."
                        Case 3
                            pxp.Text = shooter + " drives in and takes a tough shot over " + defender + "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " throws it in to " + shooter + ", who backs in and shoots a jumper over " + defender + "..."
                        Case 2
                            pxp.Text = ballhandler + " dishes inside to " + shooter + ", who backs in on " + defender + " and shoots..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler + " sends the ball inside to " + shooter + ", who establishes position on " + defender + ", then turns and shoots..."
                    End Select
                End If
                time -= normal_setup
                Dim i28 As Integer = 0
                For i28 = 0 To 11
                    If Visitorteam(3, i28).Value <> "" Then
                        vseconds(i28) += normal_setup
                        vminutes(i28) = Math.Ceiling(vseconds(i28) / 60)
                        Visitorstats(0, i28).Value = vminutes(i28)
                    End If
                    If Hometeam(3, i28).Value <> "" Then
                        hseconds(i28) += normal_setup
                        hminutes(i28) = Math.Ceiling(hseconds(i28) / 60)
                        Homestats(0, i28).Value = hminutes(i28)
                    End If
                Next
                clockadjust()
                ' Example: a guard playing PF starts at 20. At level -3 with a defender value of
                ' 5, the target is 20 - 30 - 5 = -15, so every positive Diceroll2 misses.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then '  make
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
                Else 'miss
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Rolls 25 to 30 come here, and so does 26 from the open-look table.
            Case 25 To 30
                ' Center against center. At level 2 and above, a roll in this band may already
                ' have been moved to 55.
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "C" Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            If Visitorteam(0, i).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    'find nearest opposing big to shooter
                    i = 0
                    defender = ""
                    While defender = ""
                        ' Both centers must be on court: the shooter search and this defender
                        ' search each stop only on a match.
                        If Hometeam(3, i).Value = "C" Then
                            defender = Hometeam(1, i).Value
                            Dpercentage = hhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                Else
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, i).Value = "C" Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Hometeam(0, i).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    'find nearest opposing big to shooter
                    i = 0
                    defender = ""
                    While defender = ""
                        If Visitorteam(3, i).Value = "C" Then
                            defender = Visitorteam(1, i).Value
                            Dpercentage = vhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " rumbles inside, marked by " + defender + "... now " + shooter + " turns and shoots..."
                        Case 2
                            pxp.Text = shooter + " forces the ball in against " + defender + " and puts up a shot..."
                        Case 3
                            pxp.Text = shooter + " drives hard and shoots on " + defender + "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " passes inside to " + shooter + ", who puts up a shot over " + defender + "..."
                        Case 2
                            pxp.Text = ballhandler + " passes down inside to " + shooter + ", who sizes up " + defender + ", then shoots..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler + " sends the ball deep to " + shooter + ", who drives on " + defender + " and puts up a shot..."
                    End Select
                End If
                time -= normal_setup
                Dim i29 As Integer = 0
                For i29 = 0 To 11
                    If Visitorteam(3, i29).Value <> "" Then
                        vseconds(i29) += normal_setup
                        vminutes(i29) = Math.Ceiling(vseconds(i29) / 60)
                        Visitorstats(0, i29).Value = vminutes(i29)
                    End If
                    If Hometeam(3, i29).Value <> "" Then
                        hseconds(i29) += normal_setup
                        hminutes(i29) = Math.Ceiling(hseconds(i29) / 60)
                        Homestats(0, i29).Value = hminutes(i29)
                    End If
                Next
                clockadjust()
                ' Example: a center at 55 facing a defender value of 10 at level 0 needs a
                ' Diceroll2 of 45 or less.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then '  make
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
                Else 'miss
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Rolls 31 to 34 come here, and so does 32 from the open-look table.
            Case 31 To 34
                ' Small forward against small forward.
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "SF" Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    'find nearest opposing big to shooter
                    i = 0
                    defender = ""
                    While defender = ""
                        ' The opposing SF defends, and his column 6 value comes off the shot
                        ' chance.
                        If Hometeam(3, i).Value = "SF" Then
                            defender = Hometeam(1, i).Value
                            Dpercentage = hhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                Else
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, i).Value = "SF" Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    'find nearest opposing big to shooter
                    i = 0
                    defender = ""
                    While defender = ""
                        If Visitorteam(3, i).Value = "SF" Then
                            defender = Visitorteam(1, i).Value
                            Dpercentage = vhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " makes a nice move to get inside, then fires a jumper over " + defender + "..."
                        Case 2
                            pxp.Text = shooter + " drives in against " + defender + " and puts up a shot..."
                        Case 3
                            pxp.Text = shooter + " gets a pick and drives hard, shooting over " + defender + "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " passes to " + shooter + ", who cuts inside and puts up a shot over " + defender + "..."
                        Case 2
                            pxp.Text = ballhandler + " passes down inside to " + shooter + ", who fights for position against " + defender + ", then shoots..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler + " sends the ball deep to " + shooter + ", who pump-fakes against " + defender + " and puts up a shot..."
                    End Select
                End If
                time -= normal_setup
                Dim i30 As Integer = 0
                For i30 = 0 To 11
                    If Visitorteam(3, i30).Value <> "" Then
                        vseconds(i30) += normal_setup
                        vminutes(i30) = Math.Ceiling(vseconds(i30) / 60)
                        Visitorstats(0, i30).Value = vminutes(i30)
                    End If
                    If Hometeam(3, i30).Value <> "" Then
                        hseconds(i30) += normal_setup
                        hminutes(i30) = Math.Ceiling(hseconds(i30) / 60)
                        Homestats(0, i30).Value = hminutes(i30)
                    End If
                Next
                clockadjust()
                ' Example: an SF at 40 who has scored above his column 2 value drops to 30. At
                ' level 3 with a defender value of 6, the target is 30 + 20 - 6 = 44.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then '  make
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
                Else 'miss
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Center dunk, made without any shot roll.
            Case 35 'shooter randomdunkcenter
                ' At levels -20 to -2 a roll of 35 has already been turned into 82, so it reaches
                ' this case only at level -1 and above.
                SoundIs = "dunk"
                play_sound()
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "C" Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            If Visitorteam(0, i).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                Else
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, i).Value = "C" Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Hometeam(0, i).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " turns, drives, and JAMS it home!"
                        Case 2
                            pxp.Text = shooter + " drives and SLAMS home the finish!"
                        Case 3
                            pxp.Text = shooter + " drives and POWERS home the slam dunk!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " dishes inside to " + shooter + ", who SLAMS it home!"
                        Case 2
                            pxp.Text = ballhandler + " passes inside to " + shooter + ", who DUNKS it home!"
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler + " lobs it inside to " + shooter + ", who HAMMERS home the dunk!"
                    End Select
                End If
                Diceroll2 = 0 ' it's MAKE
                time -= normal_max
                Dim i31 As Integer = 0
                For i31 = 0 To 11
                    If Visitorteam(3, i31).Value <> "" Then
                        vseconds(i31) += normal_max
                        vminutes(i31) = Math.Ceiling(vseconds(i31) / 60)
                        Visitorstats(0, i31).Value = vminutes(i31)
                    End If
                    If Hometeam(3, i31).Value <> "" Then
                        hseconds(i31) += normal_max
                        hminutes(i31) = Math.Ceiling(hseconds(i31) / 60)
                        Homestats(0, i31).Value = hminutes(i31)
                    End If
                Next
                clockadjust()
                ' The posting matches the other dunks and is indexed by the center's row in the
                ' grid of the team with the ball.
                Dim findplayer As String = ""
                Dim counter As Integer = 0
                If vballboard.Visible = True Then
                    findplayer = ""
                    counter = 0
                    While findplayer = ""
                        If Visitorteam(1, counter).Value = shooter Then
                            findplayer = "good"
                        Else
                            counter = counter + 1
                        End If
                    End While
                    findplayer = ""
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(counter) = vpoints(counter) + 2
                    vFGA(counter) = vFGA(counter) + 1
                    vFGM(counter) = vFGM(counter) + 1
                    Visitorstats(10, counter).Value = vpoints(counter)
                    If Visitorstats(10, counter).Value > Visitorteam(2, counter).Value Then
                        Visitorstats(10, counter).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, counter).Value >= Visitorteam(2, counter).Value * 2 Then
                        Visitorstats(10, counter).Style.ForeColor = Color.Aqua
                    End If
                    Visitorstats(1, counter).Value = vFGM(counter) & "-" & vFGA(counter)
                    ' No assist is credited when the ball handler is the center himself, or when
                    ' pass message 2 made him equal to the shooter.
                    If ballhandler <> shooter Then
                        Dim findplayer2 As Integer = 0
                        Dim findplayer22 As String = ""
                        findplayer2 = 0
                        findplayer22 = ""
                        While findplayer22 = ""
                            If Visitorteam(1, findplayer2).Value = ballhandler Then
                                findplayer22 = "good"
                            Else
                                findplayer2 = findplayer2 + 1
                            End If
                        End While
                        findplayer22 = ""
                        vAST(findplayer2) = vAST(findplayer2) + 1
                        Visitorstats(5, findplayer2).Value = vAST(findplayer2)
                    End If
                    Visitorstats.Refresh()
                Else
                    findplayer = ""
                    counter = 0
                    While findplayer = ""
                        If Hometeam(1, counter).Value = shooter Then
                            findplayer = "good"
                        Else
                            counter = counter + 1
                        End If
                    End While
                    findplayer = ""
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(counter) = hpoints(counter) + 2
                    hFGA(counter) = hFGA(counter) + 1
                    hFGM(counter) = hFGM(counter) + 1
                    Homestats(10, counter).Value = hpoints(counter)
                    If Homestats(10, counter).Value > Hometeam(2, counter).Value Then
                        Homestats(10, counter).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, counter).Value >= Hometeam(2, counter).Value * 2 Then
                        Homestats(10, counter).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, counter).Value = hFGM(counter) & "-" & hFGA(counter)
                    If ballhandler <> shooter Then
                        Dim findplayer2 As Integer = 0
                        Dim findplayer22 As String = ""
                        findplayer2 = 0
                        findplayer22 = ""
                        While findplayer22 = ""
                            If Hometeam(1, findplayer2).Value = ballhandler Then
                                findplayer22 = "good"
                            Else
                                findplayer2 = findplayer2 + 1
                            End If
                        End While
                        findplayer22 = ""
                        hAST(findplayer2) = hAST(findplayer2) + 1
                        Homestats(5, findplayer2).Value = hAST(findplayer2)
                    End If
                    Homestats.Refresh()
                End If

                Visitorstats.Refresh()
                Homestats.Refresh()
                'reset ballhandler and flip board
                ballhandler = ""
                If vballboard.Visible = True Then
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If
                ' This is the same reset as the other completed possessions in this sub, done
                ' before Exit Sub.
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
            Case 36 To 37
                ' 36 to 37 is never shot. The clock runs and FCSB gets "blocki". At level 1 and
                ' above, these rolls may already have become dunks.
                time -= normal_setup
                Dim i32 As Integer = 0
                For i32 = 0 To 11 ' BOUNDS CLOCK & STAT KEEPER
                    If Visitorteam(3, i32).Value <> "" Then
                        vseconds(i32) += normal_setup
                        vminutes(i32) = Math.Ceiling(vseconds(i32) / 60)
                        Visitorstats(0, i32).Value = vminutes(i32)
                    End If
                    If Hometeam(3, i32).Value <> "" Then
                        hseconds(i32) += normal_setup
                        hminutes(i32) = Math.Ceiling(hseconds(i32) / 60)
                        Homestats(0, i32).Value = hminutes(i32)
                    End If
                Next
                clockadjust()
                ' This sends "blocki", a different FCSBid from the "block" that Case -3 sends.
                FCSBid = "blocki"
                FCSB()
            ' Rolls 38 to 41 arrive here as rolled, unless a level 2 or higher remap sent them to
            ' 65, or a -20 to -3 remap turned them into a turnover, a steal or -3.
            Case 38 To 41
                ' Small forward against the opposing power forward.
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "SF" Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    'find nearest opposing big to shooter
                    i = 0
                    defender = ""
                    While defender = ""
                        ' The opposing PF must be on court for this search to end.
                        If Hometeam(3, i).Value = "PF" Then
                            defender = Hometeam(1, i).Value
                            Dpercentage = hhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                Else
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, i).Value = "SF" Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    'find nearest opposing big to shooter
                    i = 0
                    defender = ""
                    While defender = ""
                        If Visitorteam(3, i).Value = "PF" Then
                            defender = Visitorteam(1, i).Value
                            Dpercentage = vhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " goes inside on " + defender + ", dribbles twice, turns and shoots..."
                        Case 2
                            pxp.Text = shooter + " works inside, guarded by " + defender + "... now " + shooter + " puts up a shot..."
                        Case 3
                            pxp.Text = shooter + " drives and shoots over " + defender + "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " passes to " + shooter + " in the paint, who looks and fires over " + defender + "..."
                        Case 2
                            pxp.Text = ballhandler + " passes down low to " + shooter + ", who puts up a shot over " + defender + "..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler + " sends the ball inside to " + shooter + ", who pump-fakes and puts up a tough shot against " + defender + "..."
                    End Select
                End If
                time -= normal_setup
                Dim i33 As Integer = 0
                For i33 = 0 To 11
                    If Visitorteam(3, i33).Value <> "" Then
                        vseconds(i33) += normal_setup
                        vminutes(i33) = Math.Ceiling(vseconds(i33) / 60)
                        Visitorstats(0, i33).Value = vminutes(i33)
                    End If
                    If Hometeam(3, i33).Value <> "" Then
                        hseconds(i33) += normal_setup
                        hminutes(i33) = Math.Ceiling(hseconds(i33) / 60)
                        Homestats(0, i33).Value = hminutes(i33)
                    End If
                Next
                clockadjust()
                ' Example: an SF at 48 at level 1 facing a defender value of 8 needs a Diceroll2
                ' of 40 or less.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then '  make
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A nice move by " + shooter + "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " + shooter + " with the points in the paint..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " + shooter + " with the tough bucket..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else 'miss
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Rolls 42 to 44 arrive here as rolled, unless a level remap moved them to 69, to a
            ' turnover, to a steal or to -3.
            Case 42 To 44
                ' Power forward against power forward, the same pairing as 19 to 21.
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "PF" Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            If Visitorteam(0, i).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    'find nearest opposing big to shooter
                    i = 0
                    defender = ""
                    While defender = ""
                        If Hometeam(3, i).Value = "PF" Then
                            defender = Hometeam(1, i).Value
                            Dpercentage = hhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                Else
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, i).Value = "PF" Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Hometeam(0, i).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    'find nearest opposing big to shooter
                    i = 0
                    defender = ""
                    While defender = ""
                        If Visitorteam(3, i).Value = "PF" Then
                            defender = Visitorteam(1, i).Value
                            Dpercentage = vhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " wants to go inside... " + shooter + "  drives in and fires a shot against " + defender + "..."
                        Case 2
                            pxp.Text = shooter + " goes inside hard and shoots on " + defender + "..."
                        Case 3
                            pxp.Text = shooter + " drives in and takes a tough shot over " + defender + "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " throws it in to " + shooter + ", who backs in and shoots a jumper over " + defender + "..."
                        Case 2
                            pxp.Text = ballhandler + " dishes inside to " + shooter + ", who backs in on " + defender + " and shoots..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler + " sends the ball inside to " + shooter + ", who establishes position on " + defender + ", then turns and shoots..."
                    End Select
                End If
                time -= normal_setup
                Dim i34 As Integer = 0
                For i34 = 0 To 11
                    If Visitorteam(3, i34).Value <> "" Then
                        vseconds(i34) += normal_setup
                        vminutes(i34) = Math.Ceiling(vseconds(i34) / 60)
                        Visitorstats(0, i34).Value = vminutes(i34)
                    End If
                    If Hometeam(3, i34).Value <> "" Then
                        hseconds(i34) += normal_setup
                        hminutes(i34) = Math.Ceiling(hseconds(i34) / 60)
                        Homestats(0, i34).Value = hminutes(i34)
                    End If
                Next
                clockadjust()
                ' Example: a PF at 52 with red minutes halves to 26. At level 0 with a defender
                ' value of 4, the target is 22.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then '  make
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
                Else 'miss
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' No level remap touches 45 to 47, so these rolls arrive as rolled or rerolled.
            Case 45 To 47
                ' Point guard pull-up. No defender is chosen; the make test adds 10 instead of
                ' subtracting a defender value.
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "PG" Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            ' A natural forward or center playing the point drops to 20.
                            If Visitorteam(0, i).Value = "F" Or Visitorteam(0, i).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                Else
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, i).Value = "PG" Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            ' Home PG search. A natural F or C at the point starts at 20.
                            If Hometeam(0, i).Value = "F" Or Hometeam(0, i).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " tries to get it inside but can't, so " + shooter + " will pop a long two..."
                        Case 2
                            pxp.Text = shooter + " can't get the ball inside, so " + shooter + " dribbles out and takes an open jumper..."
                        Case 3
                            pxp.Text = shooter + " decides not to drive and shoots a long uncontested jumper..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " can't get into the crowded paint, and dishes out to " + shooter + ", who fires a long open two..."
                        Case 2
                            pxp.Text = ballhandler + " passes to " + shooter + ", who fakes the drive, looks, and shoots an open two..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler + " moves the ball to " + shooter + ", who can't get inside, but shoots an open jumper..."
                    End Select
                End If
                time -= normal_setup
                Dim i35 As Integer = 0
                For i35 = 0 To 11
                    If Visitorteam(3, i35).Value <> "" Then
                        vseconds(i35) += normal_setup
                        vminutes(i35) = Math.Ceiling(vseconds(i35) / 60)
                        Visitorstats(0, i35).Value = vminutes(i35)
                    End If
                    If Hometeam(3, i35).Value <> "" Then
                        hseconds(i35) += normal_setup
                        hminutes(i35) = Math.Ceiling(hseconds(i35) / 60)
                        Homestats(0, i35).Value = hminutes(i35)
                    End If
                Next
                clockadjust()
                ' Open-two test. For example, 45 + 0 + 10 = 55, so Diceroll2 up to 55 makes.
                If Diceroll2 <= twopercentage + levelshotmodifier + 10 Then '  make open2
                    ' Only the sound name is set in this branch. play_sound is not called here.
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! An easy basket for " + shooter + "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " + shooter + " with the clean shot..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " + shooter + " hits the open two..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else 'miss
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Like 45 to 47, the rolls 48 to 50 are untouched by every level remap.
            Case 48 To 50
                ' Shooting guard open two. Only a natural center playing SG drops to 20.
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "SG" Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            If Visitorteam(0, i).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                Else
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, i).Value = "SG" Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Hometeam(0, i).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " tries to get it inside but can't, so " + shooter + " will pop a long two..."
                        Case 2
                            pxp.Text = shooter + " can't get the ball inside, so " + shooter + " dribbles out and takes an open jumper..."
                        Case 3
                            pxp.Text = shooter + " decides not to drive and shoots a long uncontested jumper..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " can't get into the crowded paint, and dishes out to " + shooter + ", who fires a long open two..."
                        Case 2
                            pxp.Text = ballhandler + " passes to " + shooter + ", who fakes the drive, looks, and shoots an open two..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler + " moves the ball to " + shooter + ", who can't get inside, but shoots an open jumper..."
                    End Select
                End If
                time -= normal_setup
                Dim i36 As Integer = 0
                For i36 = 0 To 11
                    If Visitorteam(3, i36).Value <> "" Then
                        vseconds(i36) += normal_setup
                        vminutes(i36) = Math.Ceiling(vseconds(i36) / 60)
                        Visitorstats(0, i36).Value = vminutes(i36)
                    End If
                    If Hometeam(3, i36).Value <> "" Then
                        hseconds(i36) += normal_setup
                        hminutes(i36) = Math.Ceiling(hseconds(i36) / 60)
                        Homestats(0, i36).Value = hminutes(i36)
                    End If
                Next
                clockadjust()
                ' Example: an SG at 50 with red minutes halves to 25. At level 3 the target is 25
                ' + 20 + 10 = 55.
                If Diceroll2 <= twopercentage + levelshotmodifier + 10 Then '  make open2
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! An easy basket for " + shooter + "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " + shooter + " with the clean shot..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " + shooter + " hits the open two..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else 'miss
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' 51 to 53 reach this case only at level 0 and above. At levels -20 to -1 the
            ' open-look table moves all of them.
            Case 51 To 53
                ' Open shot for the on-court player with the highest column 2 value, whatever his
                ' position.
                Dim cc As Decimal = 0
                cc = 0
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    ' Scans all 12 rows and keeps a row only when its column 2 value is strictly
                    ' larger than the best so far, so a tie stays with the earlier row. If no
                    ' on-court row has a column 2 value above 0, shooter stays empty.
                    While i <> 12
                        ' Example: on-court rows 0, 2 and 5 with column 2 values 12, 18 and 18
                        ' make row 0 the leader, then row 2. Row 5 only ties, so it is skipped.
                        If Visitorteam(3, i).Value <> "" And Visitorteam(2, i).Value > cc Then
                            shooter = Visitorteam(1, i).Value
                            ' The percentage and its modifiers are recomputed for each new leader.
                            ' After the scan they therefore belong to the shooter finally chosen,
                            ' not to an earlier candidate.
                            twopercentage = CInt(vhistory(0, i).Value)
                            ' The out-of-position rule here covers every mismatch: a forward at
                            ' PG, a center at PG or SG, or a guard at PF or C.
                            If Visitorteam(0, i).Value = "F" And Visitorteam(3, i).Value = "PG" Or Visitorteam(0, i).Value = "C" And (Visitorteam(3, i).Value = "PG" Or Visitorteam(3, i).Value = "SG") Or Visitorteam(0, i).Value = "G" And (Visitorteam(3, i).Value = "PF" Or Visitorteam(3, i).Value = "C") Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            ' cc holds the best column 2 value seen so far and is zeroed after the
                            ' scan.
                            cc = Visitorteam(2, i).Value
                        End If
                        ' i rises on every pass, hit or miss, so the scan always covers rows 0 to
                        ' 11.
                        i = i + 1
                    End While
                    i = 0
                    cc = 0
                Else
                    i = 0
                    shooter = ""
                    While i <> 12
                        ' The home scan uses the same strictly-greater rule, so a home tie also
                        ' stays with the earlier row.
                        If Hometeam(3, i).Value <> "" And Hometeam(2, i).Value > cc Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Hometeam(0, i).Value = "F" And Hometeam(3, i).Value = "PG" Or Hometeam(0, i).Value = "C" And (Hometeam(3, i).Value = "PG" Or Hometeam(3, i).Value = "SG") Or Hometeam(0, i).Value = "G" And (Hometeam(3, i).Value = "PF" Or Hometeam(3, i).Value = "C") Then
                                twopercentage = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            cc = Hometeam(2, i).Value
                        End If
                        i = i + 1
                    End While
                    i = 0
                    cc = 0
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " dribbles it up, thinks about going inside, but fires a wide-open jumper instead..."
                        Case 2
                            pxp.Text = shooter + " takes the ball inside, then back out for a wide-open shot..."
                        Case 3
                            pxp.Text = shooter + " fakes the drive and pops an open jumper..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " dishes out to " + shooter + ", who fakes a move inside and fires an open shot..."
                        Case 2
                            pxp.Text = ballhandler + " passes to " + shooter + ", who takes it back out for an open two..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler + " moves the ball to " + shooter + ", who pulls up outside the paint uncontested and shoots..."
                    End Select
                End If
                time -= normal_setup
                Dim i37 As Integer = 0
                For i37 = 0 To 11
                    If Visitorteam(3, i37).Value <> "" Then
                        vseconds(i37) += normal_setup
                        vminutes(i37) = Math.Ceiling(vseconds(i37) / 60)
                        Visitorstats(0, i37).Value = vminutes(i37)
                    End If
                    If Hometeam(3, i37).Value <> "" Then
                        hseconds(i37) += normal_setup
                        hminutes(i37) = Math.Ceiling(hseconds(i37) / 60)
                        Homestats(0, i37).Value = hminutes(i37)
                    End If
                Next
                clockadjust()
                ' Example: a leader at 44 at level 0 needs a Diceroll2 of 54 or less.
                If Diceroll2 <= twopercentage + levelshotmodifier + 10 Then '  make open2
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! An easy basket for " + shooter + "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " + shooter + " with the clean shot..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " + shooter + " hits the open shot..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else 'miss
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' At levels -20 to -1 the open-look table moves 54 to 56 away, so rolled values reach
            ' here only at level 0 and above. At level 1 and above, 55 can also be moved to the
            ' dunk when the defense selector is on index 1.
            Case 54 To 56
                ' Open center shot. At level 2 and above, contested center rolls also arrive here
                ' as 55.
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "C" Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            If Visitorteam(0, i).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                Else
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, i).Value = "C" Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Hometeam(0, i).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " has space and puts an open shot up..."
                        Case 2
                            pxp.Text = shooter + " has room and goes up with a clear shot..."
                        Case 3
                            pxp.Text = shooter + " backs in, then splits the defense for an open look..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " feeds backdoor to " + shooter + " for an open shot..."
                        Case 2
                            pxp.Text = ballhandler + " passes through to " + shooter + ", who dribbles, looks, and shoots with room..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler + " moves the ball in to " + shooter + ", who puts up an open look..."
                    End Select
                End If
                time -= normal_setup
                Dim i38 As Integer = 0
                For i38 = 0 To 11
                    If Visitorteam(3, i38).Value <> "" Then
                        vseconds(i38) += normal_setup
                        vminutes(i38) = Math.Ceiling(vseconds(i38) / 60)
                        Visitorstats(0, i38).Value = vminutes(i38)
                    End If
                    If Hometeam(3, i38).Value <> "" Then
                        hseconds(i38) += normal_setup
                        hminutes(i38) = Math.Ceiling(hseconds(i38) / 60)
                        Homestats(0, i38).Value = hminutes(i38)
                    End If
                Next
                clockadjust()
                ' Example: a center at 40 at level 2 needs a Diceroll2 of 60 or less.
                If Diceroll2 <= twopercentage + levelshotmodifier + 10 Then '  make open2
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! An easy basket for " + shooter + "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " + shooter + " with the clean power move..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " + shooter + " with the nice bucket..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else 'miss
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' 57 can also arrive as rolled at level -1 and above. At levels -20 to -2 it becomes
            ' 82 first.
            Case 57
                ' Automatic dunk by the highest column 2 player. Most level 1 to 30 dunk upgrades
                ' land here.
                SoundIs = "dunk"
                play_sound()
                ' cc holds the best column 2 value seen so far, as in the open-shot scan.
                Dim cc As Decimal = 0
                cc = 0
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While i <> 12
                        ' Same scan as 51 to 53 without the percentage, since the dunk needs no
                        ' roll.
                        If Visitorteam(3, i).Value <> "" And Visitorteam(2, i).Value > cc Then
                            shooter = Visitorteam(1, i).Value
                            cc = Visitorteam(2, i).Value
                        End If
                        i = i + 1
                    End While
                    i = 0
                    cc = 0
                Else
                    i = 0
                    shooter = ""
                    While i <> 12
                        ' Home dunk scan. Only on-court rows whose column 2 value is above the
                        ' current best replace the shooter.
                        If Hometeam(3, i).Value <> "" And Hometeam(2, i).Value > cc Then
                            shooter = Hometeam(1, i).Value
                            cc = Hometeam(2, i).Value
                        End If
                        i = i + 1
                    End While
                    i = 0
                    cc = 0
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " slices through the defense and JAMS it home!"
                        Case 2
                            pxp.Text = shooter + " makes a nice move to get inside and SLAMS home the finish!"
                        Case 3
                            pxp.Text = shooter + " drives in all the way through for the SLAM!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " passes it inside to " + shooter + ", who SLAMS it home!"
                        Case 2
                            pxp.Text = ballhandler + " dumps it down low to " + shooter + ", who makes a nice move and DUNKS it!"
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler + " lobs it to " + shooter + ", who HAMMERS home the dunk!"
                    End Select
                End If
                Diceroll2 = 0 ' it's MAKE
                time -= normal_max
                Dim i39 As Integer = 0
                For i39 = 0 To 11
                    If Visitorteam(3, i39).Value <> "" Then
                        vseconds(i39) += normal_max
                        vminutes(i39) = Math.Ceiling(vseconds(i39) / 60)
                        Visitorstats(0, i39).Value = vminutes(i39)
                    End If
                    If Hometeam(3, i39).Value <> "" Then
                        hseconds(i39) += normal_max
                        hminutes(i39) = Math.Ceiling(hseconds(i39) / 60)
                        Homestats(0, i39).Value = hminutes(i39)
                    End If
                Next
                clockadjust()
                ' Same posting as the other dunks, indexed by the chosen leader's row.
                Dim findplayer As String = ""
                Dim counter As Integer = 0
                If vballboard.Visible = True Then
                    findplayer = ""
                    counter = 0
                    While findplayer = ""
                        If Visitorteam(1, counter).Value = shooter Then
                            findplayer = "good"
                        Else
                            counter = counter + 1
                        End If
                    End While
                    findplayer = ""
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(counter) = vpoints(counter) + 2
                    vFGA(counter) = vFGA(counter) + 1
                    vFGM(counter) = vFGM(counter) + 1
                    Visitorstats(10, counter).Value = vpoints(counter)
                    If Visitorstats(10, counter).Value > Visitorteam(2, counter).Value Then
                        Visitorstats(10, counter).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, counter).Value >= Visitorteam(2, counter).Value * 2 Then
                        Visitorstats(10, counter).Style.ForeColor = Color.Aqua
                    End If
                    Visitorstats(1, counter).Value = vFGM(counter) & "-" & vFGA(counter)
                    If ballhandler <> shooter Then
                        Dim findplayer2 As Integer = 0
                        Dim findplayer22 As String = ""
                        findplayer2 = 0
                        findplayer22 = ""
                        While findplayer22 = ""
                            If Visitorteam(1, findplayer2).Value = ballhandler Then
                                findplayer22 = "good"
                            Else
                                findplayer2 = findplayer2 + 1
                            End If
                        End While
                        findplayer22 = ""
                        vAST(findplayer2) = vAST(findplayer2) + 1
                        Visitorstats(5, findplayer2).Value = vAST(findplayer2)
                    End If
                    Visitorstats.Refresh()
                Else
                    findplayer = ""
                    counter = 0
                    While findplayer = ""
                        If Hometeam(1, counter).Value = shooter Then
                            findplayer = "good"
                        Else
                            counter = counter + 1
                        End If
                    End While
                    findplayer = ""
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(counter) = hpoints(counter) + 2
                    hFGA(counter) = hFGA(counter) + 1
                    hFGM(counter) = hFGM(counter) + 1
                    Homestats(10, counter).Value = hpoints(counter)
                    If Homestats(10, counter).Value > Hometeam(2, counter).Value Then
                        Homestats(10, counter).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, counter).Value >= Hometeam(2, counter).Value * 2 Then
                        Homestats(10, counter).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, counter).Value = hFGM(counter) & "-" & hFGA(counter)
                    If ballhandler <> shooter Then
                        Dim findplayer2 As Integer = 0
                        Dim findplayer22 As String = ""
                        findplayer2 = 0
                        findplayer22 = ""
                        While findplayer22 = ""
                            If Hometeam(1, findplayer2).Value = ballhandler Then
                                findplayer22 = "good"
                            Else
                                findplayer2 = findplayer2 + 1
                            End If
                        End While
                        findplayer22 = ""
                        hAST(findplayer2) = hAST(findplayer2) + 1
                        Homestats(5, findplayer2).Value = hAST(findplayer2)
                    End If
                    Homestats.Refresh()
                End If

                Visitorstats.Refresh()
                Homestats.Refresh()
                'reset ballhandler and flip board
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
                Exit Sub
            Case 58 To 59
                ' Like 36 to 37, this goes to FCSB as "blocki" without a shot.
                time -= normal_setup
                Dim i41 As Integer = 0
                For i41 = 0 To 11
                    If Visitorteam(3, i41).Value <> "" Then
                        vseconds(i41) += normal_setup
                        vminutes(i41) = Math.Ceiling(vseconds(i41) / 60)
                        Visitorstats(0, i41).Value = vminutes(i41)
                    End If
                    If Hometeam(3, i41).Value <> "" Then
                        hseconds(i41) += normal_setup
                        hminutes(i41) = Math.Ceiling(hseconds(i41) / 60)
                        Homestats(0, i41).Value = hminutes(i41)
                    End If
                Next
                clockadjust()
                ' This hand-off matches the one for 36 to 37. 58 and 59 are also on the dunk list
                ' at level 1 and above.
                FCSBid = "blocki"
                FCSB()
            ' Rolls 60 to 63 come here, and so does 62 from the open-look table, unless a remap
            ' moved them.
            Case 60 To 63
                ' Power forward against the opposing small forward.
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "PF" Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            If Visitorteam(0, i).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    'find nearest opposing big to shooter
                    i = 0
                    defender = ""
                    While defender = ""
                        ' The opposing SF must be on court.
                        If Hometeam(3, i).Value = "SF" Then
                            defender = Hometeam(1, i).Value
                            Dpercentage = hhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                Else
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, i).Value = "PF" Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Hometeam(0, i).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    'find nearest opposing big to shooter
                    i = 0
                    defender = ""
                    While defender = ""
                        If Visitorteam(3, i).Value = "SF" Then
                            defender = Visitorteam(1, i).Value
                            Dpercentage = vhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " wants to go inside... " + shooter + "  drives in and fires a shot against " + defender + "..."
                        Case 2
                            pxp.Text = shooter + " goes inside hard and shoots on " + defender + "..."
                        Case 3
                            pxp.Text = shooter + " drives in and takes a tough shot over " + defender + "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " throws it in to " + shooter + ", who backs in and shoots a jumper over " + defender + "..."
                        Case 2
                            pxp.Text = ballhandler + " dishes inside to " + shooter + ", who backs in on " + defender + " and shoots..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler + " sends the ball inside to " + shooter + ", who establishes position on " + defender + ", then turns and shoots..."
                    End Select
                End If
                time -= normal_setup
                Dim i40 As Integer = 0
                For i40 = 0 To 11
                    If Visitorteam(3, i40).Value <> "" Then
                        vseconds(i40) += normal_setup
                        vminutes(i40) = Math.Ceiling(vseconds(i40) / 60)
                        Visitorstats(0, i40).Value = vminutes(i40)
                    End If
                    If Hometeam(3, i40).Value <> "" Then
                        hseconds(i40) += normal_setup
                        hminutes(i40) = Math.Ceiling(hseconds(i40) / 60)
                        Homestats(0, i40).Value = hminutes(i40)
                    End If
                Next
                clockadjust()
                ' Example: a PF at 45 at level -2 facing a defender value of 3 needs a Diceroll2
                ' of 22 or less.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then '  make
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
                Else 'miss
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            Case 64 To 65
                ' Small forward dunk. 65 also comes from the level 2 and above upgrade of
                ' contested small forward rolls.
                SoundIs = "dunk"
                play_sound()
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "SF" Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                Else
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, i).Value = "SF" Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " splits the defense and JAMS it home!"
                        Case 2
                            pxp.Text = shooter + " turns in on the defense then SLAMS home the finish!"
                        Case 3
                            pxp.Text = shooter + " drives and powers home the SLAM dunk!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " dishes inside to " + shooter + ", who penetrates and JAMS!"
                        Case 2
                            pxp.Text = ballhandler + " passes inside to " + shooter + ", who drives and DUNKS it!"
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler + " lobs it to " + shooter + ", who HAMMERS home the finish!"
                    End Select
                End If
                Diceroll2 = 0 ' it's MAKE
                time -= normal_max
                Dim i42 As Integer = 0
                For i42 = 0 To 11
                    If Visitorteam(3, i42).Value <> "" Then
                        vseconds(i42) += normal_max
                        vminutes(i42) = Math.Ceiling(vseconds(i42) / 60)
                        Visitorstats(0, i42).Value = vminutes(i42)
                    End If
                    If Hometeam(3, i42).Value <> "" Then
                        hseconds(i42) += normal_max
                        hminutes(i42) = Math.Ceiling(hseconds(i42) / 60)
                        Homestats(0, i42).Value = hminutes(i42)
                    End If
                Next
                clockadjust()
                Dim findplayer As String = ""
                Dim counter As Integer = 0
                ' Scores are posted before the flip, as in the other dunks.
                If vballboard.Visible = True Then
                    findplayer = ""
                    counter = 0
                    While findplayer = ""
                        If Visitorteam(1, counter).Value = shooter Then
                            findplayer = "good"
                        Else
                            counter = counter + 1
                        End If
                    End While
                    findplayer = ""
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(counter) = vpoints(counter) + 2
                    vFGA(counter) = vFGA(counter) + 1
                    vFGM(counter) = vFGM(counter) + 1
                    Visitorstats(10, counter).Value = vpoints(counter)
                    If Visitorstats(10, counter).Value > Visitorteam(2, counter).Value Then
                        Visitorstats(10, counter).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, counter).Value >= Visitorteam(2, counter).Value * 2 Then
                        Visitorstats(10, counter).Style.ForeColor = Color.Aqua
                    End If
                    Visitorstats(1, counter).Value = vFGM(counter) & "-" & vFGA(counter)
                    If ballhandler <> shooter Then
                        Dim findplayer2 As Integer = 0
                        Dim findplayer22 As String = ""
                        findplayer2 = 0
                        findplayer22 = ""
                        While findplayer22 = ""
                            If Visitorteam(1, findplayer2).Value = ballhandler Then
                                findplayer22 = "good"
                            Else
                                findplayer2 = findplayer2 + 1
                            End If
                        End While
                        findplayer22 = ""
                        vAST(findplayer2) = vAST(findplayer2) + 1
                        Visitorstats(5, findplayer2).Value = vAST(findplayer2)
                    End If
                    Visitorstats.Refresh()
                Else
                    findplayer = ""
                    counter = 0
                    While findplayer = ""
                        If Hometeam(1, counter).Value = shooter Then
                            findplayer = "good"
                        Else
                            counter = counter + 1
                        End If
                    End While
                    findplayer = ""
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(counter) = hpoints(counter) + 2
                    hFGA(counter) = hFGA(counter) + 1
                    hFGM(counter) = hFGM(counter) + 1
                    Homestats(10, counter).Value = hpoints(counter)
                    If Homestats(10, counter).Value > Hometeam(2, counter).Value Then
                        Homestats(10, counter).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, counter).Value >= Hometeam(2, counter).Value * 2 Then
                        Homestats(10, counter).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, counter).Value = hFGM(counter) & "-" & hFGA(counter)
                    If ballhandler <> shooter Then
                        Dim findplayer2 As Integer = 0
                        Dim findplayer22 As String = ""
                        findplayer2 = 0
                        findplayer22 = ""
                        While findplayer22 = ""
                            If Hometeam(1, findplayer2).Value = ballhandler Then
                                findplayer22 = "good"
                            Else
                                findplayer2 = findplayer2 + 1
                            End If
                        End While
                        findplayer22 = ""
                        hAST(findplayer2) = hAST(findplayer2) + 1
                        Homestats(5, findplayer2).Value = hAST(findplayer2)
                    End If
                    Homestats.Refresh()
                End If

                Visitorstats.Refresh()
                Homestats.Refresh()
                'reset ballhandler and flip board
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
                Exit Sub
            ' 66 and 67 hand off as "blocki" without a shot. At level 1 and above they are on the
            ' dunk list, and 66 is also a multiple of 11.
            Case 66 To 67
                time -= normal_setup
                Dim i46 As Integer = 0
                For i46 = 0 To 11
                    If Visitorteam(3, i46).Value <> "" Then
                        vseconds(i46) += normal_setup
                        vminutes(i46) = Math.Ceiling(vseconds(i46) / 60)
                        Visitorstats(0, i46).Value = vminutes(i46)
                    End If
                    If Hometeam(3, i46).Value <> "" Then
                        hseconds(i46) += normal_setup
                        hminutes(i46) = Math.Ceiling(hseconds(i46) / 60)
                        Homestats(0, i46).Value = hminutes(i46)
                    End If
                Next
                clockadjust()
                FCSBid = "blocki"
                FCSB()
            Case 68 To 69
                ' Power forward dunk. 69 also comes from the upgrade of contested power forward
                ' rolls.
                SoundIs = "dunk"
                play_sound()
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        ' The PF dunk has no out-of-position rule, so any player in the PF slot
                        ' dunks.
                        If Visitorteam(3, i).Value = "PF" Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                Else
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, i).Value = "PF" Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter + " splits the defense and JAMS it home!"
                        Case 2
                            pxp.Text = shooter + " turns in on the defense then SLAMS home the finish!"
                        Case 3
                            pxp.Text = shooter + " drives and powers home the SLAM dunk!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler + " dishes inside to " + shooter + ", who penetrates and JAMS!"
                        Case 2
                            pxp.Text = ballhandler + " passes inside to " + shooter + ", who drives and DUNKS it!"
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler + " lobs it to " + shooter + ", who HAMMERS home the finish!"
                    End Select
                End If
                Diceroll2 = 0 ' it's MAKE
                time -= normal_max
                Dim i47 As Integer = 0
                For i47 = 0 To 11
                    If Visitorteam(3, i47).Value <> "" Then
                        vseconds(i47) += normal_max
                        vminutes(i47) = Math.Ceiling(vseconds(i47) / 60)
                        Visitorstats(0, i47).Value = vminutes(i47)
                    End If
                    If Hometeam(3, i47).Value <> "" Then
                        hseconds(i47) += normal_max
                        hminutes(i47) = Math.Ceiling(hseconds(i47) / 60)
                        Homestats(0, i47).Value = hminutes(i47)
                    End If
                Next
                clockadjust()
                Dim findplayer As String = ""
                Dim counter As Integer = 0
                If vballboard.Visible = True Then
                    findplayer = ""
                    counter = 0
                    While findplayer = ""
                        If Visitorteam(1, counter).Value = shooter Then
                            findplayer = "good"
                        Else
                            counter = counter + 1
                        End If
                    End While
                    findplayer = ""
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(counter) = vpoints(counter) + 2
                    vFGA(counter) = vFGA(counter) + 1
                    vFGM(counter) = vFGM(counter) + 1
                    Visitorstats(10, counter).Value = vpoints(counter)
                    If Visitorstats(10, counter).Value > Visitorteam(2, counter).Value Then
                        Visitorstats(10, counter).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, counter).Value >= Visitorteam(2, counter).Value * 2 Then
                        Visitorstats(10, counter).Style.ForeColor = Color.Aqua
                    End If
                    Visitorstats(1, counter).Value = vFGM(counter) & "-" & vFGA(counter)
                    If ballhandler <> shooter Then
                        Dim findplayer2 As Integer = 0
                        Dim findplayer22 As String = ""
                        findplayer2 = 0
                        findplayer22 = ""
                        While findplayer22 = ""
                            If Visitorteam(1, findplayer2).Value = ballhandler Then
                                findplayer22 = "good"
                            Else
                                findplayer2 = findplayer2 + 1
                            End If
                        End While
                        findplayer22 = ""
                        vAST(findplayer2) = vAST(findplayer2) + 1
                        Visitorstats(5, findplayer2).Value = vAST(findplayer2)
                    End If
                    Visitorstats.Refresh()
                Else
                    findplayer = ""
                    counter = 0
                    While findplayer = ""
                        If Hometeam(1, counter).Value = shooter Then
                            findplayer = "good"
                        Else
                            counter = counter + 1
                        End If
                    End While
                    findplayer = ""
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(counter) = hpoints(counter) + 2
                    hFGA(counter) = hFGA(counter) + 1
                    hFGM(counter) = hFGM(counter) + 1
                    Homestats(10, counter).Value = hpoints(counter)
                    If Homestats(10, counter).Value > Hometeam(2, counter).Value Then
                        Homestats(10, counter).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, counter).Value >= Hometeam(2, counter).Value * 2 Then
                        Homestats(10, counter).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, counter).Value = hFGM(counter) & "-" & hFGA(counter)
                    If ballhandler <> shooter Then
                        Dim findplayer2 As Integer = 0
                        Dim findplayer22 As String = ""
                        findplayer2 = 0
                        findplayer22 = ""
                        While findplayer22 = ""
                            If Hometeam(1, findplayer2).Value = ballhandler Then
                                findplayer22 = "good"
                            Else
                                findplayer2 = findplayer2 + 1
                            End If
                        End While
                        findplayer22 = ""
                        hAST(findplayer2) = hAST(findplayer2) + 1
                        Homestats(5, findplayer2).Value = hAST(findplayer2)
                    End If
                    Homestats.Refresh()
                End If

                Visitorstats.Refresh()
                Homestats.Refresh()
                'reset ballhandler and flip board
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
                Exit Sub
            ' 70 and 71 are also on the dunk list at level 1 and above. Those that stay hand off
            ' as "blocki".
            Case 70 To 71
                time -= normal_setup
                Dim i50 As Integer = 0
                For i50 = 0 To 11
                    If Visitorteam(3, i50).Value <> "" Then
                        vseconds(i50) += normal_setup
                        vminutes(i50) = Math.Ceiling(vseconds(i50) / 60)
                        Visitorstats(0, i50).Value = vminutes(i50)
                    End If
                    If Hometeam(3, i50).Value <> "" Then
                        hseconds(i50) += normal_setup
                        hminutes(i50) = Math.Ceiling(hseconds(i50) / 60)
                        Homestats(0, i50).Value = hminutes(i50)
                    End If
                Next
                clockadjust()
                FCSBid = "blocki"
                FCSB()
            Case 72 To 74
                ' 72 to 74 hand off as a foul without setting shooting_foul.
                time -= normal_setup
                Dim i51 As Integer = 0
                For i51 = 0 To 11
                    If Visitorteam(3, i51).Value <> "" Then
                        vseconds(i51) += normal_setup
                        vminutes(i51) = Math.Ceiling(vseconds(i51) / 60)
                        Visitorstats(0, i51).Value = vminutes(i51)
                    End If
                    If Hometeam(3, i51).Value <> "" Then
                        hseconds(i51) += normal_setup
                        hminutes(i51) = Math.Ceiling(hseconds(i51) / 60)
                        Homestats(0, i51).Value = hminutes(i51)
                    End If
                Next
                clockadjust()
                ' FCSB gets "foul", and shooting_foul keeps whatever value it had before this
                ' call.
                FCSBid = "foul"
                FCSB()
            Case 75 To 80 ' charge
                ' Labels 1 and 4 are made visible only after the charge outcomes (75 to 80 and 99)
                ' and the out-of-bounds turnover.
                time -= normal_setup
                Dim i53 As Integer = 0
                For i53 = 0 To 11
                    If Visitorteam(3, i53).Value <> "" Then
                        vseconds(i53) += normal_setup
                        vminutes(i53) = Math.Ceiling(vseconds(i53) / 60)
                        Visitorstats(0, i53).Value = vminutes(i53)
                    End If
                    If Hometeam(3, i53).Value <> "" Then
                        hseconds(i53) += normal_setup
                        hminutes(i53) = Math.Ceiling(hseconds(i53) / 60)
                        Homestats(0, i53).Value = hminutes(i53)
                    End If
                Next
                clockadjust()
                FCSBid = "charge"
                FCSB()
                ' vsubnow and hsubnow are made visible after FCSB returns.
                vsubnow.Visible = True
                hsubnow.Visible = True
            ' 81 and 82 end here, and so does every 82 produced by the weak-level remaps. Both
            ' values are also subject to the reroll rule and to the dunk list at level 1 and
            ' above.
            Case 81 To 82 ' tfmsg
                ' A whistle plays before the turnover message.
                SoundIs = "whistle"
                play_sound()
                ' Dice.Next(1, 9) gives 1 to 8 for the five messages.
                pxprandom = Dice.Next(1, 9)
                Select Case pxprandom
                    ' With 1 to 8 drawn, this message comes only on 1.
                    Case 0 To 1 : pxp.Text = ballhandler + " steps on the baseline! Out of bounds! That's a turnover!"
                    Case 2 To 3 : pxp.Text = ballhandler + " tries to force it inside, but throws the ball away! Out of bounds! That's a turnover!"
                    Case 4 To 5 : pxp.Text = ballhandler + " loses his handle on the ball... Out of bounds! That's a turnover!"
                    Case 6 To 7 : pxp.Text = ballhandler + " tries to get it inside, but loses the ball out of bounds! That's a turnover!"
                    ' Only 8 selects this message.
                    Case 8 To 9 : pxp.Text = ballhandler + " lobs the ball inside, but it's over everyone! Out of bounds! That's a turnover!"
                End Select
                ' Refresh shows the turnover message at once.
                pxp.Refresh()
                ' Both substitution controls are shown after a turnover, as they are after a
                ' charge.
                vsubnow.Visible = True
                hsubnow.Visible = True
                ' The turnover is charged to the ball handler's row. The loop reuses shooter as
                ' its stop flag and clears it afterward.
                If vballboard.Visible = True Then

                    i = 0
                    shooter = ""
                    While shooter = ""
                        ' Searches column 1 for the ball handler, who must be on this grid for the
                        ' loop to stop.
                        If Visitorteam(1, i).Value = ballhandler Then
                            ' vTO is indexed by grid row and mirrored into stats column 8.
                            vTO(i) = vTO(i) + 1
                            Visitorstats(8, i).Value = vTO(i)
                            Visitorstats.Refresh()
                            shooter = "turnover"
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                    shooter = ""
                    ' Possession flips here at once. Nothing is left in the shot fields for later
                    ' handling.
                    vballboard.Visible = False
                    ' A visitor turnover gives the ball to the home team.
                    hballboard.Visible = True
                Else
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(1, i).Value = ballhandler Then
                            hTO(i) = hTO(i) + 1
                            Homestats(8, i).Value = hTO(i)
                            Homestats.Refresh()
                            shooter = "turnover"
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                    shooter = ""
                    ' A home turnover gives the ball to the visitors.
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If
                ' Turnovers take normal_turnover off the clock instead of normal_setup.
                time -= normal_turnover
                Dim i54 As Integer = 0
                For i54 = 0 To 11
                    If Visitorteam(3, i54).Value <> "" Then
                        vseconds(i54) += normal_turnover
                        vminutes(i54) = Math.Ceiling(vseconds(i54) / 60)
                        Visitorstats(0, i54).Value = vminutes(i54)
                    End If
                    If Hometeam(3, i54).Value <> "" Then
                        hseconds(i54) += normal_turnover
                        hminutes(i54) = Math.Ceiling(hseconds(i54) / 60)
                        Homestats(0, i54).Value = hminutes(i54)
                    End If
                Next
                clockadjust()
                ' ballhandler is cleared only after the turnover has been charged to him above.
                ballhandler = ""
                ' Same reset list as the completed possessions, after which the sub returns.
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
            ' 83 to 86 are steals. 85 can also come from the -20 to -3 remap of contested rolls.
            Case 83 To 86 ' steal
                ' The steal runs normal_turnover on the clock before handing off to FCSB.
                time -= normal_turnover
                Dim i55 As Integer = 0
                For i55 = 0 To 11
                    If Visitorteam(3, i55).Value <> "" Then
                        vseconds(i55) += normal_turnover
                        vminutes(i55) = Math.Ceiling(vseconds(i55) / 60)
                        Visitorstats(0, i55).Value = vminutes(i55)
                    End If
                    If Hometeam(3, i55).Value <> "" Then
                        hseconds(i55) += normal_turnover
                        hminutes(i55) = Math.Ceiling(hseconds(i55) / 60)
                        Homestats(0, i55).Value = hminutes(i55)
                    End If
                Next
                clockadjust()
                ' FCSB gets "steal" after the clock runs, unlike the out-of-bounds turnover, which
                ' is settled within its own case.
                FCSBid = "steal"
                FCSB()
            ' A roll of 88 can become a dunk at level 1 and above when the defense selector is on
            ' index 1. 87 and 89 are never remapped.
            Case 87 To 89
                time -= normal_setup
                Dim i56 As Integer = 0
                For i56 = 0 To 11
                    If Visitorteam(3, i56).Value <> "" Then
                        vseconds(i56) += normal_setup
                        vminutes(i56) = Math.Ceiling(vseconds(i56) / 60)
                        Visitorstats(0, i56).Value = vminutes(i56)
                    End If
                    If Hometeam(3, i56).Value <> "" Then
                        hseconds(i56) += normal_setup
                        hminutes(i56) = Math.Ceiling(hseconds(i56) / 60)
                        Homestats(0, i56).Value = hminutes(i56)
                    End If
                Next
                clockadjust()
                FCSBid = "foul"
                ' 87 to 89 set shooting_foul before calling FCSB, so it is already True during
                ' that call.
                shooting_foul = True
                FCSB()
            ' 90 to 92 hand off as "fouli" and leave shooting_foul as it was.
            Case 90 To 92
                time -= normal_setup
                Dim i57 As Integer = 0
                For i57 = 0 To 11
                    If Visitorteam(3, i57).Value <> "" Then
                        vseconds(i57) += normal_setup
                        vminutes(i57) = Math.Ceiling(vseconds(i57) / 60)
                        Visitorstats(0, i57).Value = vminutes(i57)
                    End If
                    If Hometeam(3, i57).Value <> "" Then
                        hseconds(i57) += normal_setup
                        hminutes(i57) = Math.Ceiling(hseconds(i57) / 60)
                        Homestats(0, i57).Value = hminutes(i57)
                    End If
                Next
                clockadjust()
                FCSBid = "fouli"
                FCSB()
            ' 93 to 95 are on the dunk list at level 1 and above, but outside the ranges the
            ' reroll rule checks.
            Case 93 To 95
                time -= normal_setup
                Dim i58 As Integer = 0
                For i58 = 0 To 11
                    If Visitorteam(3, i58).Value <> "" Then
                        vseconds(i58) += normal_setup
                        vminutes(i58) = Math.Ceiling(vseconds(i58) / 60)
                        Visitorstats(0, i58).Value = vminutes(i58)
                    End If
                    If Hometeam(3, i58).Value <> "" Then
                        hseconds(i58) += normal_setup
                        hminutes(i58) = Math.Ceiling(hseconds(i58) / 60)
                        Homestats(0, i58).Value = hminutes(i58)
                    End If
                Next
                clockadjust()
                FCSBid = "blocki"
                FCSB()
            ' 96 to 98 can be rerolled by the ball handler rule and upgraded by the dunk list
            ' before they reach here.
            Case 96 To 98
                time -= normal_setup
                Dim i59 As Integer = 0
                For i59 = 0 To 11
                    If Visitorteam(3, i59).Value <> "" Then
                        vseconds(i59) += normal_setup
                        vminutes(i59) = Math.Ceiling(vseconds(i59) / 60)
                        Visitorstats(0, i59).Value = vminutes(i59)
                    End If
                    If Hometeam(3, i59).Value <> "" Then
                        hseconds(i59) += normal_setup
                        hminutes(i59) = Math.Ceiling(hseconds(i59) / 60)
                        Homestats(0, i59).Value = hminutes(i59)
                    End If
                Next
                clockadjust()
                FCSBid = "steali"
                FCSB()
            Case 99
                ' 99 takes the same route as 75 to 80: "charge", then labels 1 and 4 shown.
                time -= normal_setup
                Dim i60 As Integer = 0
                For i60 = 0 To 11
                    If Visitorteam(3, i60).Value <> "" Then
                        vseconds(i60) += normal_setup
                        vminutes(i60) = Math.Ceiling(vseconds(i60) / 60)
                        Visitorstats(0, i60).Value = vminutes(i60)
                    End If
                    If Hometeam(3, i60).Value <> "" Then
                        hseconds(i60) += normal_setup
                        hminutes(i60) = Math.Ceiling(hseconds(i60) / 60)
                        Homestats(0, i60).Value = hminutes(i60)
                    End If
                Next
                clockadjust()
                FCSBid = "charge"
                FCSB()
                vsubnow.Visible = True
                hsubnow.Visible = True
            ' Only 100 and 101 mark this as a shooting foul; 102 to 111 go to FCSB as a plain
            ' foul. This sub only ever sets shooting_foul to True, never back to False.
            Case 100 To 111 ' foul
                ' A Diceroll of 111 can only be the entry value, because the highest result of the
                ' reroll is 110.
                If Diceroll < 102 Then
                    shooting_foul = True
                End If
                time -= normal_setup
                Dim i61 As Integer = 0
                For i61 = 0 To 11
                    If Visitorteam(3, i61).Value <> "" Then
                        vseconds(i61) += normal_setup
                        vminutes(i61) = Math.Ceiling(vseconds(i61) / 60)
                        Visitorstats(0, i61).Value = vminutes(i61)
                    End If
                    If Hometeam(3, i61).Value <> "" Then
                        hseconds(i61) += normal_setup
                        hminutes(i61) = Math.Ceiling(hseconds(i61) / 60)
                        Homestats(0, i61).Value = hminutes(i61)
                    End If
                Next
                clockadjust()
                ' Every value from 100 to 111 hands off with the same FCSBid.
                FCSBid = "foul"
                FCSB()
        End Select
    End Sub 'playcall_forceinside closer

End Class
