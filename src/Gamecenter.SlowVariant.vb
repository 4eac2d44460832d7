Partial Public Class Gamecenter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Plays a possession where the team with the ball holds for the last shot. It first reads the
    ''' ball handler's history value. It may reroll Diceroll, then remaps Diceroll by the offence's
    ''' level. Each Case below then picks who shoots and who defends, burns the clock and writes the
    ''' play-by-play. Jump shots only set result flags here and leave points and box-score cells
    ''' alone; dunks and the out-of-bounds turnover finish the whole possession inside this method.
    ''' </summary>
    Sub playcall_slowvariant()

        ' xx is the row index shared by every scan and time loop in this method. Each loop either
        ' sets it back to 0 first or runs its own For from 0, so no scan depends on the row where
        ' an earlier loop stopped.
        Dim xx As Integer
        xx = 0
        ' shooter and defender start empty on each call. The While loops below keep searching
        ' while the name is empty. Cases that never pick a defender (the dunks, the open three,
        ' and the block, steal and foul hand-offs) leave defender empty for the rest of the call.
        shooter = ""
        defender = ""


        ' XB receives the ball handler's column-8 history value from the scan below, and that
        ' value decides the reroll chance. It stays 0 when the scan body never runs.
        Dim XB As Decimal
        ' DZ is the row index of the ball-handler scan. Nothing reads it once the scan ends.
        Dim DZ As Integer
        ' PY holds the name read from the current row. Because it starts empty, the While test is
        ' true on entry whenever ballhandler is not empty.
        Dim PY As String
        ' DX is a 1-10 draw, taken only when the roll falls in a rerollable range.
        Dim DX As Integer
        ' OP is the single 1-100 draw that every level rule below tests against.
        Dim OP As Integer
        ' DRF takes vlevel or hlevel, so the level Select in each branch reads a local copy of the
        ' offence's level.
        Dim DRF As Integer
        ' HG, PC and ZQ each copy OP for the open-three split at levels -20 to -3, -2 and -1. ZA
        ' copies it for the shot degrade. None of them is read outside its own small Select.
        Dim HG As Integer
        Dim ZA As Integer
        Dim PC As Integer
        Dim ZQ As Integer


        ' vballboard being visible means the visitors have the ball. Every branch below reads
        ' Visitorteam/vhistory for the offence and Hometeam/hhistory for the defence, and the Else
        ' branch mirrors this with the sides swapped.
        If vballboard.Visible = True Then
            ' These resets run on every visitor possession. If ballhandler is empty, PY already
            ' equals it, so the loop body never runs. XB then stays 0, which falls through both
            ' reroll bands and keeps the bad roll.
            XB = 0
            DZ = 0
            PY = ""
            ' ballhandler must equal a name in column 1 of the team with the ball. The loop has no
            ' upper bound and stops only on a match.
            While PY <> ballhandler
                ' The name and the history value come from the same row DZ in one pass. So when
                ' the name matches, XB already holds that player's column-8 value.
                PY = Visitorteam(1, DZ).Value
                XB = vhistory(8, DZ).Value
                ' The index moves only on a mismatch, so the loop exits with DZ still on the ball
                ' handler's row. If two rows carry the same name, the lower row is the one whose
                ' value lands in XB.
                If PY <> ballhandler Then
                    DZ = DZ + 1
                End If
            End While

            ' Only the turnover and steal rolls 81-86 and 96-98 can be rerolled here. The reroll
            ' happens before the level remap, so the new value still goes through the level block
            ' below.
            If (Diceroll > 80 And Diceroll < 87) Or (Diceroll > 95 And Diceroll < 99) Then
                ' No Dice call is made here for rolls outside 81-86 and 96-98. Ordinary shot rolls
                ' therefore reach the level remap having used one fewer draw.
                DX = Dice.Next(1, 10 + 1)
                ' XB is column 8 of the ball handler's history row. Above 6 the bad roll is
                ' rerolled on DX <= 5 (5 of 10, 50%). Above 4 it is rerolled on DX <= 3 (30%). At
                ' 4 or less it is kept.
                If XB > 6 Then
                    ' Example: XB 7 and DX 4 rerolls. In this band a bad roll stays bad about 54%
                    ' of the time. That is the 50% kept, plus the 50% rerolled times the 9 bad
                    ' values out of 110.
                    If DX <= 5 Then
                        ' Dice.Next(1, 111) returns 1..110, one range wider than a normal roll. A
                        ' reroll can land on 100-110, which only the final foul Case handles, or
                        ' back on a turnover.
                        Diceroll = Dice.Next(1, 110 + 1)
                    End If
                ElseIf XB > 4 Then
                    ' Example: XB 5 with DX 3 rerolls, while DX 4 keeps the turnover. XB is a
                    ' Decimal, so a value such as 4.5 also falls in this 30% band, while exactly 4
                    ' does not.
                    If DX <= 3 Then
                        ' The new value is not checked against the rerollable ranges again. A
                        ' second bad roll therefore stands, and there is at most one reroll per
                        ' call.
                        Diceroll = Dice.Next(1, 110 + 1)
                    End If
                End If
            End If

            ' OP is drawn once and shared by every level test below, so one number decides both
            ' whether a conversion happens and which result it gets.
            OP = Dice.Next(1, 100 + 1)
            ' The offence's own level drives the remap. The home branch uses hlevel.
            DRF = vlevel

            'player levels here!
            Select Case DRF
                ' levelshotmodifier is added to every jump-shot threshold below: -30, -20, -10, 0,
                ' 0, +10, +20 from the lowest band up. A level outside -20..30 matches no Case, so
                ' levelshotmodifier keeps whatever value it had before this call.
                Case -20 To -3
                    ' levelshotmodifier is assigned as soon as the band matches, before any roll
                    ' is changed. A roll this band leaves alone still carries the -30 into the
                    ' jump-shot make tests.
                    levelshotmodifier = -30
                    ' At levels -3 and below an open three (51-53) becomes a guarded three. OP
                    ' 1-25 gives 55 (PG shoots, PG guards), 26-50 gives 58 (PG shoots, SG guards),
                    ' 51-75 gives 61 (SG shoots, PG guards) and 76-100 gives 66 (SG shoots, SG
                    ' guards). The guard depends on the defender split in Case 54 To 59 and Case
                    ' 60 To 67.
                    If Diceroll >= 51 And Diceroll <= 53 Then
                        ' Only rolls 51-53 reach this split, and the ElseIf arms below are skipped
                        ' for them. A three turned into a guarded three here is therefore never
                        ' also degraded into a turnover by the shot list further down.
                        HG = OP
                        Select Case HG
                            ' OP runs 1-100, so the outer bounds 0 and 100 + 1 only widen the Case
                            ' ranges. Each quarter holds 25 draws, a 25% chance apiece.
                            Case 0 To 25
                                ' Example: OP 12 gives 55. Case 54 To 59 plays that as a PG three
                                ' guarded by the opposing PG, because 55 <= 56.
                                Diceroll = 55
                            Case 26 To 50
                                ' Example: OP 30 gives 58. Case 54 To 59 then picks the opposing
                                ' SG as defender, since 58 >= 57.
                                Diceroll = 58
                            Case 51 To 75
                                ' 61 lands in Case 60 To 67, where 61 <= 63 makes the opposing PG
                                ' the defender of the SG three.
                                Diceroll = 61
                            Case 76 To 100 + 1
                                ' 66 lands in Case 60 To 67, where 66 >= 64 makes the opposing SG
                                ' the defender.
                                Diceroll = 66
                        End Select
                    ElseIf Diceroll = 35 Or Diceroll = 42 Or (Diceroll >= 68 And Diceroll <= 69) Or Diceroll = 75 Then
                        ' Every dunk roll (35, 42, 68-69, 75) becomes 82, the out-of-bounds
                        ' turnover. At this level the offence never gets a dunk.
                        Diceroll = 82
                    ElseIf (Diceroll >= 1 And Diceroll <= 34) Or (Diceroll >= 38 And Diceroll <= 41) Or (Diceroll >= 45 And Diceroll <= 50) Or (Diceroll >= 54 And Diceroll <= 67) Or (Diceroll >= 72 And Diceroll <= 74) Or (Diceroll >= 78 And Diceroll <= 80) Then
                        ' Ordinary shot rolls are degraded by OP, which runs 1-100. OP 1-20 gives
                        ' 82 (turnover, 6 s left), 21-40 gives 85 (FCSB "steal", 6 s left) and
                        ' 41-60 gives -1 (the steal arm, 2 s left). 61-100 keeps the shot, so only
                        ' 40% of these rolls survive.
                        ZA = OP
                        ' None of this band's lists holds the block rolls 36-37, 43-44, 70-71 and
                        ' 76-77, or any roll from 81 up. At levels -20 to -3 those rolls pass
                        ' through unchanged, so a weak offence still meets blocks, fouls and
                        ' steals at their normal rate, on top of the degraded shots.
                        Select Case ZA
                            Case 0 To 20
                                ' 82 is played by Case 81 To 82, the out-of-bounds turnover. That
                                ' Case credits the ball handler and swaps possession within this
                                ' method, leaving 6 seconds on the clock.
                                Diceroll = 82
                            Case 21 To 40
                                ' 85 is played by Case 83 To 86, which leaves 6 seconds and hands
                                ' off to FCSB under the "steal" id.
                                Diceroll = 85
                            Case 41 To 60
                                ' -1 is not a dice value. It exists only to reach the Case = -1
                                ' steal arm in the outcome Select below.
                                Diceroll = -1
                            ' Example: OP 73 keeps a roll of 20, so it is still the PF two of Case
                            ' 19 To 24. The only difference is the -30 modifier in its make test.
                            Case 61 To 100 + 1
                                'Do nothing...
                        End Select
                    End If
                ' Level -2 has no shot-degrade list. Ordinary shot rolls keep their outcome and
                ' are weakened only by the -20 modifier. The open-three and dunk conversions are
                ' the same as in the band below.
                Case -2
                    levelshotmodifier = -20
                    If Diceroll >= 51 And Diceroll <= 53 Then
                        ' Same four-way split of OP as the band below. PC has no other use.
                        PC = OP
                        Select Case PC
                            Case 0 To 25
                                Diceroll = 55
                            Case 26 To 50
                                Diceroll = 58
                            Case 51 To 75
                                Diceroll = 61
                            Case 76 To 100 + 1
                                Diceroll = 66
                        End Select
                    ElseIf Diceroll = 35 Or Diceroll = 42 Or (Diceroll >= 68 And Diceroll <= 69) Or Diceroll = 75 Then
                        ' As in the band below, a level -2 offence never reaches a dunk Case from
                        ' its own roll, because every dunk value becomes the 82 turnover.
                        Diceroll = 82
                    End If
                ' Level -1 keeps only the open-three conversion. Dunk rolls stay dunks, and every
                ' other roll keeps its outcome with -10 on jump-shot thresholds.
                Case -1
                    levelshotmodifier = -10
                    If Diceroll >= 51 And Diceroll <= 53 Then
                        ' Example: OP 90 turns a roll of 52 into 66, an SG three guarded by the
                        ' opposing SG.
                        ZQ = OP
                        Select Case ZQ
                            Case 0 To 25
                                Diceroll = 55
                            Case 26 To 50
                                Diceroll = 58
                            Case 51 To 75
                                Diceroll = 61
                            Case 76 To 100 + 1
                                Diceroll = 66
                        End Select
                    End If
                ' Level 0 changes no roll and adds nothing to shot thresholds. The roll that
                ' reached this point decides the outcome as it stands.
                Case 0
                    levelshotmodifier = 0
                ' Level 1 shares level 0's zero modifier. Its only advantage is the dunk
                ' conversion below.
                Case 1
                    levelshotmodifier = 0
                    ' Level 1 turns bad outcomes into a 69 dunk by the highest column-2 player on
                    ' half the rolls (OP <= 50). Those outcomes are blocks 36-37, 43-44, 70-71,
                    ' 76-77 and 93-95, turnovers and steals 81-86, and 96-98. When hdefense has
                    ' index 1 selected, the doubles 11, 22 ... 99 and 100 are converted too. Any
                    ' other roll, including the fouls 87-92, 99 and 101-110, passes through.
                    If (Diceroll >= 81 And Diceroll <= 86) Or (Diceroll >= 76 And Diceroll <= 77) Or (Diceroll >= 70 And Diceroll <= 71) Or (Diceroll >= 43 And Diceroll <= 44) Or (Diceroll >= 36 And Diceroll <= 37) Or (Diceroll >= 93 And Diceroll <= 98) Or (hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        ' With OP drawn from 1-100, OP <= 50 is a 50% chance. Level 2 uses 75% and
                        ' levels 3-30 use 90% for the same conversion.
                        If OP <= 50 Then
                            ' 69 is played by Case 68 To 69: a dunk by the active player with the
                            ' highest column-2 value, scored without a make roll. Example: roll 84
                            ' with OP 30 becomes that dunk, while OP 70 leaves the steal.
                            Diceroll = 69
                        End If
                    End If
                ' Level 2 is the first band that raises jump-shot thresholds, by 10. It is also
                ' the first that turns ordinary shot rolls into dunks and open threes.
                Case 2
                    levelshotmodifier = 10
                    ' Level 2 keeps the level 1 list at 75% and adds conversions at 50%. 13-18
                    ' becomes the SF dunk 75, 19-24 the PF dunk 42, and 25-38, 43 or 44 the C dunk
                    ' 35. 54-67 becomes the open three 52, and the remaining two-point rolls
                    ' become the 69 dunk.
                    If (Diceroll >= 81 And Diceroll <= 86) Or (Diceroll >= 76 And Diceroll <= 77) Or (Diceroll >= 70 And Diceroll <= 71) Or (Diceroll >= 43 And Diceroll <= 44) Or (Diceroll >= 36 And Diceroll <= 37) Or (Diceroll >= 93 And Diceroll <= 98) Or (hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        ' The bad-outcome list is tested first, so a roll that also sits in a
                        ' later range only goes this way. 36-37 and 43-44 become 69 at 75% and
                        ' never reach the C dunk 35 below.
                        If OP <= 75 Then
                            Diceroll = 69
                        End If
                    ElseIf Diceroll >= 13 And Diceroll <= 18 Then
                        ' Example: roll 15 with OP 40 becomes 75, the SF dunk. OP 60 leaves the SF
                        ' two with the +10 modifier.
                        If OP <= 50 Then
                            Diceroll = 75
                        End If
                    ElseIf Diceroll >= 19 And Diceroll <= 24 Then
                        ' 19-24 is the PF two range. A successful conversion keeps the same
                        ' shooter position but turns the attempt into the automatic PF dunk of
                        ' Case 42.
                        If OP <= 50 Then
                            Diceroll = 42
                        End If
                    ElseIf (Diceroll >= 25 And Diceroll <= 38) Or Diceroll = 43 Or Diceroll = 44 Then
                        ' Roll 38 matches this arm before the later 38-41 arm, so at level 2 it
                        ' can only become 35. The range also covers 31-34 and 35 itself, so those
                        ' rolls become, or stay, the C dunk on a successful draw.
                        If OP <= 50 Then
                            Diceroll = 35
                        End If
                    ElseIf Diceroll >= 54 And Diceroll <= 67 Then
                        ' Example: roll 60 with OP 20 becomes 52. That is an open three by the
                        ' best column-1 shooter, in place of the guarded SG three.
                        If OP <= 50 Then
                            Diceroll = 52
                        End If
                    ElseIf (Diceroll >= 1 And Diceroll <= 12) Or (Diceroll >= 70 And Diceroll <= 74) Or (Diceroll >= 76 And Diceroll <= 80) Or (Diceroll >= 38 And Diceroll <= 41) Or (Diceroll >= 45 And Diceroll <= 50) Then
                        ' The first test already took 70-71 and 76-77 from this arm's ranges, and
                        ' the C-dunk arm took 38. The values still live here are 1-12, 39-41,
                        ' 45-50, 72-74 and 78-80.
                        If OP <= 50 Then
                            ' Some rolls appear in no arm: 42, 51-53, 68-69, 75, the fouls 87-92
                            ' and 101-110. They pass through level 2 unchanged. 99 and 100 do too,
                            ' unless the doubles test applies to them.
                            Diceroll = 69
                        End If
                    End If
                ' OP <= 90 misses only on 91-100. At levels 3 to 30, a listed roll therefore keeps
                ' its original outcome just 10% of the time.
                Case 3 To 30
                    levelshotmodifier = 20
                    ' Levels 3 to 30 use the same map as level 2 with a 90% chance (OP <= 90). One
                    ' difference: 43 and 44 go to the PF dunk 42 here instead of the C dunk 35.
                    ' Both are already caught by the first test.
                    If (Diceroll >= 81 And Diceroll <= 86) Or (Diceroll >= 76 And Diceroll <= 77) Or (Diceroll >= 70 And Diceroll <= 71) Or (Diceroll >= 43 And Diceroll <= 44) Or (Diceroll >= 36 And Diceroll <= 37) Or (Diceroll >= 93 And Diceroll <= 98) Or (hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        ' Example: roll 96 with OP 88 becomes the 69 dunk. OP 95 leaves the
                        ' "steali" steal of Case 96 To 98.
                        If OP <= 90 Then
                            Diceroll = 69
                        End If
                    ElseIf Diceroll >= 13 And Diceroll <= 18 Then
                        If OP <= 90 Then
                            Diceroll = 75
                        End If
                    ElseIf (Diceroll >= 19 And Diceroll <= 24) Or Diceroll = 43 Or Diceroll = 44 Then
                        ' This arm lists 43 and 44 too, but the first test already converts them
                        ' to 69. In practice only 19-24 reach the PF dunk here.
                        If OP <= 90 Then
                            Diceroll = 42
                        End If
                    ElseIf Diceroll >= 25 And Diceroll <= 38 Then
                        ' 38 also appears in the later 38-41 arm, but this arm comes first, so 38
                        ' becomes 35 here as well. 36 and 37 never get this far.
                        If OP <= 90 Then
                            Diceroll = 35
                        End If
                    ElseIf Diceroll >= 54 And Diceroll <= 67 Then
                        ' 54-67 covers both guarded-three Cases. At these levels 90% of guarded
                        ' threes become open threes, whose make test adds 10 instead of
                        ' subtracting the defender's Dpercentage.
                        If OP <= 90 Then
                            Diceroll = 52
                        End If
                    ElseIf (Diceroll >= 1 And Diceroll <= 12) Or (Diceroll >= 70 And Diceroll <= 74) Or (Diceroll >= 76 And Diceroll <= 80) Or (Diceroll >= 38 And Diceroll <= 41) Or (Diceroll >= 45 And Diceroll <= 50) Then
                        ' Example: roll 5 with OP 50 becomes the 69 dunk, replacing a PG two.
                        If OP <= 90 Then
                            Diceroll = 69
                        End If
                    End If
            End Select
            'player levels here!
        Else
            ' Home possession: the same lookup, reroll and level map as the visitor branch, read
            ' from Hometeam, hhistory and hlevel.
            XB = 0
            ' In this branch ballhandler must be a name in Hometeam column 1. XB then comes from
            ' column 8 of that row in hhistory.
            DZ = 0
            PY = ""
            While PY <> ballhandler
                PY = Hometeam(1, DZ).Value
                XB = hhistory(8, DZ).Value
                If PY <> ballhandler Then
                    DZ = DZ + 1
                End If
            End While

            ' The reroll test and both bands are the same as in the visitor branch. A home ball
            ' handler's column-8 value therefore has the same effect as a visitor's.
            If (Diceroll > 80 And Diceroll < 87) Or (Diceroll > 95 And Diceroll < 99) Then
                DX = Dice.Next(1, 10 + 1)
                If XB > 6 Then
                    If DX <= 5 Then
                        Diceroll = Dice.Next(1, 110 + 1)
                    End If
                ElseIf XB > 4 Then
                    If DX <= 3 Then
                        Diceroll = Dice.Next(1, 110 + 1)
                    End If
                End If
            End If

            ' Dice.Next is called one, two or three times before the outcome Select. OP alone is
            ' drawn for an ordinary roll, DX is added in a rerollable range, and the reroll itself
            ' is the third. This holds in both branches.
            OP = Dice.Next(1, 100 + 1)
            ' The home team's level. The tables below are copied from the visitor branch and must
            ' be kept in step with it.
            DRF = hlevel

            'player levels here!
            Select Case DRF
                ' Each home band sets the same levelshotmodifier as the visitor band of the same
                ' level. Only hlevel versus vlevel separates the two teams here.
                Case -20 To -3
                    levelshotmodifier = -30
                    If Diceroll >= 51 And Diceroll <= 53 Then
                        HG = OP
                        Select Case HG
                            Case 0 To 25
                                Diceroll = 55
                            Case 26 To 50
                                Diceroll = 58
                            Case 51 To 75
                                Diceroll = 61
                            Case 76 To 100 + 1
                                Diceroll = 66
                        End Select
                    ElseIf Diceroll = 35 Or Diceroll = 42 Or (Diceroll >= 68 And Diceroll <= 69) Or Diceroll = 75 Then
                        ' At -3 and below, a home offence's dunk rolls also become the 82
                        ' turnover. Case 81 To 82 then credits that turnover to the home ball
                        ' handler.
                        Diceroll = 82
                    ElseIf (Diceroll >= 1 And Diceroll <= 34) Or (Diceroll >= 38 And Diceroll <= 41) Or (Diceroll >= 45 And Diceroll <= 50) Or (Diceroll >= 54 And Diceroll <= 67) Or (Diceroll >= 72 And Diceroll <= 74) Or (Diceroll >= 78 And Diceroll <= 80) Then
                        ' The home degrade uses the same OP bands as the visitor one. At these
                        ' levels 60% of a home team's ordinary shot rolls become turnovers or
                        ' steals.
                        ZA = OP
                        Select Case ZA
                            Case 0 To 20
                                Diceroll = 82
                            Case 21 To 40
                                Diceroll = 85
                            Case 41 To 60
                                ' As in the visitor branch, -1 exists only to route to the Case =
                                ' -1 steal. It is never a real roll.
                                Diceroll = -1
                            Case 61 To 100 + 1
                                'Do nothing...
                        End Select
                    End If
                Case -2
                    levelshotmodifier = -20
                    ' Home level -2: the same open-three split, no degrade list, and dunks become
                    ' the turnover on the next arm.
                    If Diceroll >= 51 And Diceroll <= 53 Then
                        PC = OP
                        Select Case PC
                            Case 0 To 25
                                Diceroll = 55
                            Case 26 To 50
                                Diceroll = 58
                            Case 51 To 75
                                Diceroll = 61
                            Case 76 To 100 + 1
                                Diceroll = 66
                        End Select
                    ElseIf Diceroll = 35 Or Diceroll = 42 Or (Diceroll >= 68 And Diceroll <= 69) Or Diceroll = 75 Then
                        Diceroll = 82
                    End If
                Case -1
                    levelshotmodifier = -10
                    ' Home level -1: only the open-three split, with ZQ as the copy of OP.
                    If Diceroll >= 51 And Diceroll <= 53 Then
                        ZQ = OP
                        Select Case ZQ
                            Case 0 To 25
                                Diceroll = 55
                            Case 26 To 50
                                Diceroll = 58
                            Case 51 To 75
                                Diceroll = 61
                            Case 76 To 100 + 1
                                Diceroll = 66
                        End Select
                    End If
                Case 0
                    levelshotmodifier = 0
                Case 1
                    levelshotmodifier = 0
                    ' The doubles conversion here tests Vdefense, while the visitor branch tests
                    ' hdefense. In each branch, the selector of the team without the ball decides
                    ' whether doubles are converted.
                    If (Diceroll >= 81 And Diceroll <= 86) Or (Diceroll >= 76 And Diceroll <= 77) Or (Diceroll >= 70 And Diceroll <= 71) Or (Diceroll >= 43 And Diceroll <= 44) Or (Diceroll >= 36 And Diceroll <= 37) Or (Diceroll >= 93 And Diceroll <= 98) Or (Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        If OP <= 50 Then
                            Diceroll = 69
                        End If
                    End If
                Case 2
                    levelshotmodifier = 10
                    ' Same as the visitor level 2 band: 75% for the bad-outcome list and 50% for
                    ' the other arms, with Vdefense in the doubles test.
                    If (Diceroll >= 81 And Diceroll <= 86) Or (Diceroll >= 76 And Diceroll <= 77) Or (Diceroll >= 70 And Diceroll <= 71) Or (Diceroll >= 43 And Diceroll <= 44) Or (Diceroll >= 36 And Diceroll <= 37) Or (Diceroll >= 93 And Diceroll <= 98) Or (Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        If OP <= 75 Then
                            Diceroll = 69
                        End If
                    ElseIf Diceroll >= 13 And Diceroll <= 18 Then
                        If OP <= 50 Then
                            Diceroll = 75
                        End If
                    ElseIf Diceroll >= 19 And Diceroll <= 24 Then
                        If OP <= 50 Then
                            Diceroll = 42
                        End If
                    ElseIf (Diceroll >= 25 And Diceroll <= 38) Or Diceroll = 43 Or Diceroll = 44 Then
                        If OP <= 50 Then
                            Diceroll = 35
                        End If
                    ElseIf Diceroll >= 54 And Diceroll <= 67 Then
                        If OP <= 50 Then
                            Diceroll = 52
                        End If
                    ElseIf (Diceroll >= 1 And Diceroll <= 12) Or (Diceroll >= 70 And Diceroll <= 74) Or (Diceroll >= 76 And Diceroll <= 80) Or (Diceroll >= 38 And Diceroll <= 41) Or (Diceroll >= 45 And Diceroll <= 50) Then
                        If OP <= 50 Then
                            Diceroll = 69
                        End If
                    End If
                Case 3 To 30
                    levelshotmodifier = 20
                    ' 90% as in the visitor band. 43 and 44 are again taken by this first test
                    ' before the PF-dunk arm can see them.
                    If (Diceroll >= 81 And Diceroll <= 86) Or (Diceroll >= 76 And Diceroll <= 77) Or (Diceroll >= 70 And Diceroll <= 71) Or (Diceroll >= 43 And Diceroll <= 44) Or (Diceroll >= 36 And Diceroll <= 37) Or (Diceroll >= 93 And Diceroll <= 98) Or (Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        If OP <= 90 Then
                            Diceroll = 69
                        End If
                    ElseIf Diceroll >= 13 And Diceroll <= 18 Then
                        If OP <= 90 Then
                            Diceroll = 75
                        End If
                    ElseIf (Diceroll >= 19 And Diceroll <= 24) Or Diceroll = 43 Or Diceroll = 44 Then
                        ' Again only 19-24 can reach the PF dunk here, because 43 and 44 were
                        ' caught above.
                        If OP <= 90 Then
                            Diceroll = 42
                        End If
                    ElseIf Diceroll >= 25 And Diceroll <= 38 Then
                        If OP <= 90 Then
                            Diceroll = 35
                        End If
                    ElseIf Diceroll >= 54 And Diceroll <= 67 Then
                        If OP <= 90 Then
                            Diceroll = 52
                        End If
                    ElseIf (Diceroll >= 1 And Diceroll <= 12) Or (Diceroll >= 70 And Diceroll <= 74) Or (Diceroll >= 76 And Diceroll <= 80) Or (Diceroll >= 38 And Diceroll <= 41) Or (Diceroll >= 45 And Diceroll <= 50) Then
                        If OP <= 90 Then
                            Diceroll = 69
                        End If
                    End If
            End Select
            'player levels here!
        End If

        ' Each Case picks the shooter and the defender by lineup slot (column 3: PG, SG, SF, PF,
        ' C) on the team that has the ball. The Cases do not share code, so a change to one shot
        ' type has to be repeated in every Case and in both the visitor and home halves.
        Select Case Diceroll
            ' Case = -1 is VB's short form of Case Is = -1 and matches only -1. That value comes
            ' only from the degrade list at levels -20 to -3, on OP 41-60.
            Case = -1
                'wow, what a steal!
                For xx = 0 To 11 Step 1
                    ' Rows 0 to 11 are checked. A row is charged time only when its column-3
                    ' lineup slot is filled, so rows with an empty slot keep their seconds.
                    If Visitorteam(3, xx).Value <> "" Then
                        ' Every player with a lineup slot gets time - 2 seconds, so the hold burns
                        ' all but the last 2 seconds. Example: time 24 and 100 s played gives 122
                        ' s and Ceiling(122/60) = 3 shown minutes. The add must happen before time
                        ' is overwritten on the next line after this loop.
                        vseconds(xx) = vseconds(xx) + time - 2
                        ' Minutes shown are rounded up, so any part of a minute counts as a whole
                        ' one.
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        ' The grid shows whole minutes, while the exact total stays in vseconds,
                        ' so the rounding never builds up across possessions. Example: 59 s shows
                        ' 1 minute and 61 s shows 2.
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    ' Home rows get the same seconds as visitor rows whichever team has the ball,
                    ' because one loop walks both grids.
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                ' Only 2 seconds are left for the steal's follow-up. FCSB runs after clockadjust,
                ' so it sees the reduced clock.
                time = 2
                ' Every hand-off Case follows the same order: charge seconds, set time, call
                ' clockadjust, then set the id and call FCSB. FCSB therefore runs with time
                ' already at its new value.
                clockadjust()
                ' FCSBid tells FCSB which event to play out. "steal" is the id used here and in
                ' Case 83 To 86.
                FCSBid = "steal"
                FCSB()
                ' Exit Select is the last statement of this Case, so it ends the outcome Select
                ' exactly as reaching the next Case would.
                Exit Select

            ' Rolls 1-6: the PG takes a two.
            Case 1 To 6
                ' Diceroll alone does not say which team shoots. The visible ball board decides
                ' which grid supplies the shooter and which supplies the defender.
                If vballboard.Visible = True Then
                    ' The shooter scan starts from row 0 each time. The first row whose slot is PG
                    ' is used, so a second PG row is never picked.
                    xx = 0
                    shooter = ""

                    ' The row must have PG in column 3 and a non-empty name in column 1. After a
                    ' match the index is not advanced, so an empty name keeps the loop on the same
                    ' row. With no PG row the index runs off the grid.
                    While shooter = ""
                        If Visitorteam(3, xx).Value = "PG" Then
                            ' Column 1 holds the name, the same column ballhandler is matched
                            ' against. The ballhandler = shooter test below therefore compares
                            ' like with like.
                            shooter = Visitorteam(1, xx).Value
                            ' Column 0 of the shooter's history row is the base two-point
                            ' percentage.
                            twopercentage = CInt(vhistory(0, xx).Value)
                            ' A PG slot filled by a player listed as F or C in column 0 shoots at
                            ' a flat 20.
                            If Visitorteam(0, xx).Value = "F" Or Visitorteam(0, xx).Value = "C" Then
                                twopercentage = 20
                            End If
                            ' A red minutes cell or an Aqua points cell halves the percentage.
                            ' This comes after the position override, so an out-of-position player
                            ' can drop to 10. Aqua is the colour set below when points reach twice
                            ' column 2.
                            If Visitorstats(0, xx).Style.ForeColor = Color.Red Or Visitorstats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, xx).Value) > CInt(Visitorteam(2, xx).Value) Then
                                ' Points above the column-2 value cost 10, but only when the
                                ' halving above did not apply.
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            ' Only a non-PG row advances xx. The defender scan below resets xx, so
                            ' the shooter's row index is not kept.
                            xx = xx + 1
                        End If
                    End While


                    ' The defender scan walks the other team's grid from row 0 and reads that
                    ' team's history for Dpercentage.
                    xx = 0
                    defender = ""

                    While defender = ""
                        ' The defender is the opposing PG for rolls 1-3 and the SG for 4-6, an
                        ' even split.
                        If (Hometeam(3, xx).Value = "PG" And Diceroll <= 3) _
                            Or (Hometeam(3, xx).Value = "SG" And Diceroll >= 4) _
                                Then
                            ' Dpercentage is replaced, not added to, so only the one chosen
                            ' defender counts against the shot.
                            defender = Hometeam(1, xx).Value

                            ' Column 6 of the defender's history row is subtracted from the
                            ' shooter's threshold.
                            Dpercentage = hhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                Else
                    ' The home half mirrors the visitor half with the grids swapped. Hometeam,
                    ' hhistory and Homestats supply the shooter; Visitorteam and vhistory supply
                    ' the defender.
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        If Hometeam(3, xx).Value = "PG" Then
                            shooter = Hometeam(1, xx).Value
                            ' CInt rounds a fractional history value to the nearest whole number
                            ' and sends halves to the even neighbour. For example, 44.5 becomes 44
                            ' and 45.5 becomes 46.
                            twopercentage = CInt(hhistory(0, xx).Value)
                            If Hometeam(0, xx).Value = "F" Or Hometeam(0, xx).Value = "C" Then
                                twopercentage = 20
                            End If
                            ' The points test in the ElseIf needs both the points cell and column
                            ' 2 to hold numbers. CInt throws an InvalidCastException on a blank
                            ' text value.
                            If Homestats(0, xx).Style.ForeColor = Color.Red Or Homestats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, xx).Value) > CInt(Hometeam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While


                    xx = 0
                    defender = ""

                    While defender = ""
                        If (Visitorteam(3, xx).Value = "PG" And Diceroll <= 3) _
                            Or (Visitorteam(3, xx).Value = "SG" And Diceroll >= 4) _
                                Then
                            defender = Visitorteam(1, xx).Value

                            ' The defender's column-6 value lowers the threshold by its full
                            ' amount. Example: 9 turns a threshold of 52 into 43.
                            Dpercentage = vhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                End If


                ' ballhandler equal to shooter means no pass in the narration. That is also what
                ' decides assists in the dunk Cases.
                If ballhandler = shooter Then
                    ' pxp shows the setup text now. The make or miss line goes into
                    ' shotresolutionpxp, which this method does not display.
                    pxp.Text = shooter & " wants to take the last shot and waits... Now " & shooter & " drives and shoots over " & defender & "..."
                Else
                    ' The passed version names ballhandler as passer. In this Case ballhandler
                    ' keeps its value, so it is still the passer when the flags are read later.
                    pxp.Text = "They'll hold for the last shot... " & ballhandler & " waits, now passes to " & shooter & ", who fires a shot over " & defender & "..."
                End If

                ' In every jump-shot Case, time is charged after the narration and before the make
                ' test. The shot's outcome does not change how many seconds are charged.
                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                ' The clock is left at 2 whether the shot goes in or not, and the make and miss
                ' paths below add no further clock change.
                time = 2
                clockadjust()
                ' Two-point make test. Example: twopercentage 48, levelshotmodifier 10,
                ' Dpercentage 8 gives a make when Diceroll2 <= 50. Diceroll2 is not drawn in this
                ' method, so its value comes from the caller.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    'They made it
                    SoundIs = "make"

                    ' Dice.Next(1, 4) gives 1..3, one value per text variant.
                    pxprandom = Dice.Next(1, 3 + 1)
                    ' This Select has no Case Else. If pxprandom were ever outside 1-3,
                    ' shotresolutionpxp would keep its previous text.
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A nice shot from " & shooter & "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the nice shot..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the shot..."
                    End Select
                    ' A make only sets these flags. Score, FG columns and the possession swap are
                    ' not touched in this method for a jump shot.
                    FGmade = 1
                    ' FGAresult is set on both the make and the miss path, FGmade only on the
                    ' make. The attempt is therefore flagged either way and the make only once.
                    FGAresult = 1
                    shotpointresults = 2
                    ' extratimeremoved is 2 on both make and miss, matching the 2 seconds left on
                    ' the clock.
                    extratimeremoved = 2
                    ' possessionflip and clearballhandler are raised only on a make. The miss path
                    ' does not set them in this method.
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    'He missed!
                    FGAresult = 1
                    ' On a miss, FGAresult and extratimeremoved are set before checkrebound is
                    ' called, so both are already in place while it runs.
                    extratimeremoved = 2
                    ' A miss hands off to checkrebound. shotresult is set after checkrebound
                    ' returns.
                    checkrebound()
                    shotresult = True
                End If

            ' Rolls 7-12: the SG takes a two. Only a C-listed player in the SG slot is forced to
            ' 20; an F is not.
            Case 7 To 12
                ' Same five steps as the PG two: shooter scan, defender scan, narration, clock,
                ' make test. Only the slot names, the position test and the defender split change.
                If vballboard.Visible = True Then
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        If Visitorteam(3, xx).Value = "SG" Then
                            shooter = Visitorteam(1, xx).Value
                            ' Example: history 46 for a G- or F-listed SG keeps 46. The same value
                            ' for a C-listed SG becomes 20 before any further cut.
                            twopercentage = CInt(vhistory(0, xx).Value)
                            If Visitorteam(0, xx).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, xx).Style.ForeColor = Color.Red Or Visitorstats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, xx).Value) > CInt(Visitorteam(2, xx).Value) Then
                                ' Example: 14 points against a column-2 value of 11, with no red
                                ' or aqua cell, turns 46 into 36.
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While

                    xx = 0
                    defender = ""

                    While defender = ""
                        ' The SG guards on 7-9 and the PG on 10-12.
                        If (Hometeam(3, xx).Value = "SG" And Diceroll <= 9) _
                            Or (Hometeam(3, xx).Value = "PG" And Diceroll >= 10) _
                                Then
                            defender = Hometeam(1, xx).Value

                            Dpercentage = hhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                Else
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        ' The home SG scan applies the same C-only override to Hometeam column 0.
                        If Hometeam(3, xx).Value = "SG" Then
                            shooter = Hometeam(1, xx).Value
                            twopercentage = CInt(hhistory(0, xx).Value)
                            If Hometeam(0, xx).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, xx).Style.ForeColor = Color.Red Or Homestats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, xx).Value) > CInt(Hometeam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While


                    xx = 0
                    defender = ""

                    While defender = ""
                        ' On the home half the visitor SG guards on 7-9 and the visitor PG on
                        ' 10-12, reading vhistory column 6.
                        If (Visitorteam(3, xx).Value = "SG" And Diceroll <= 9) _
                            Or (Visitorteam(3, xx).Value = "PG" And Diceroll >= 10) _
                                Then
                            defender = Visitorteam(1, xx).Value

                            Dpercentage = vhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                End If


                ' Here both the solo and the passed narration draw one of three texts. The PG two
                ' uses one fixed text for each.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " will wait for the last shot... Now " & shooter & " dribbles and shoots over " & defender & "..."
                        Case 2
                            pxp.Text = shooter & " operates slowly, waiting for that last shot, working on " & defender & "... Now he fires a shot..."
                        Case 3
                            pxp.Text = shooter & " wants to hold for the last shot... Now he drives in and shoots on " & defender & "..."
                    End Select
                Else
                    ' Only variant 2 of the passed texts moves the ball to the shooter. Variants 1
                    ' and 3 keep ballhandler as the passer.
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " holds--they're playing for the last shot--then passes to " & shooter & " who rises and fires over " & defender & "..."
                        Case 2
                            pxp.Text = ballhandler & " slows things down, watches the clock tick down, now dishes to " & shooter & ", who fires a shot against " & defender & "..."
                            ' This variant makes the shooter the new ballhandler. After it, any
                            ' later ballhandler = shooter test sees no pass.
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " holds the ball, watches the clock, now passes to " & shooter & ", who waits... then drives and shoots on " & defender & "..."
                    End Select
                End If

                ' Example: time 15 for a player with 0 seconds adds 13, and Ceiling(13 / 60) shows
                ' 1 minute.
                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()

                ' Example: twopercentage 44, level 3 modifier 20 and Dpercentage 10 give a make
                ' when Diceroll2 <= 54.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    'They made it
                    SoundIs = "make"

                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A nice shot from " & shooter & "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! Well done by " & shooter & "..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the shot..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    'He missed!
                    FGAresult = 1
                    extratimeremoved = 2
                    ' checkrebound is called while shooter, defender and the FG flags from this
                    ' Case are still set.
                    checkrebound()
                    shotresult = True
                End If

            ' Rolls 13-18: the SF takes a two. The SF slot has no position override, so any listed
            ' position keeps its own percentage.
            Case 13 To 18
                ' The SF two is the only single-slot jump-shot Case with no column-0 test. Its
                ' only cuts are the red or aqua halving and the points penalty.
                If vballboard.Visible = True Then
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        If Visitorteam(3, xx).Value = "SF" Then
                            shooter = Visitorteam(1, xx).Value
                            ' Example: history 50, with 20 points against a column-2 value of 18
                            ' and no coloured cell, gives 40.
                            twopercentage = CInt(vhistory(0, xx).Value)
                            If Visitorstats(0, xx).Style.ForeColor = Color.Red Or Visitorstats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, xx).Value) > CInt(Visitorteam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While

                    xx = 0
                    defender = ""

                    While defender = ""
                        ' The SF guards on 13-15 and the PF on 16-18.
                        If (Hometeam(3, xx).Value = "SF" And Diceroll <= 15) _
                            Or (Hometeam(3, xx).Value = "PF" And Diceroll >= 16) _
                                Then
                            ' Example: roll 14 picks the opposing SF, roll 17 the opposing PF.
                            defender = Hometeam(1, xx).Value

                            Dpercentage = hhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                Else
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        If Hometeam(3, xx).Value = "SF" Then
                            shooter = Hometeam(1, xx).Value
                            ' Example: history 36 with a red minutes cell gives 18. The points
                            ' test is then skipped even if points are above column 2.
                            twopercentage = CInt(hhistory(0, xx).Value)
                            If Homestats(0, xx).Style.ForeColor = Color.Red Or Homestats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, xx).Value) > CInt(Hometeam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While


                    xx = 0
                    defender = ""

                    While defender = ""
                        ' Home offence: the visitor SF guards on 13-15 and the visitor PF on
                        ' 16-18.
                        If (Visitorteam(3, xx).Value = "SF" And Diceroll <= 15) _
                            Or (Visitorteam(3, xx).Value = "PF" And Diceroll >= 16) _
                                Then
                            defender = Visitorteam(1, xx).Value

                            Dpercentage = vhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " wants that last shot... now working on " & defender & ", dribbling hard in and shooting..."
                        Case 2
                            pxp.Text = shooter & " holds for the last shot, guarded by " & defender & "... now " & shooter & " puts up a shot..."
                        Case 3
                            pxp.Text = shooter & " waits, checks the game clock, then drives and shoots over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " watches the game clock tick down, passes to " & shooter & ", who looks, holds, and fires over " & defender & "..."
                        Case 2
                            pxp.Text = ballhandler & " is holding for the last shot... now he passes to " & shooter & ", who shoots over " & defender & "..."
                            ' This variant rewrites ballhandler before the time loop. Any code
                            ' that later reads ballhandler sees the shooter.
                            ballhandler = shooter
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " sends the ball to " & shooter & ", who slowly turns and shoots against " & defender & "..."
                    End Select
                End If

                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()
                ' Example at the lowest band: twopercentage 50, modifier -30 and Dpercentage 8
                ' leave 12, so Diceroll2 must be 12 or less.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    'They made it
                    SoundIs = "make"

                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A nice move by " & shooter & "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " makes the shot..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the bucket..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    'He missed!
                    FGAresult = 1
                    extratimeremoved = 2
                    ' The miss path leaves shotpointresults and FGmade as they were. This method
                    ' raises them only on a make.
                    checkrebound()
                    shotresult = True
                End If

            ' Rolls 19-24: the PF takes a two. Only a G-listed player is forced to 20.
            Case 19 To 24
                If vballboard.Visible = True Then
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        If Visitorteam(3, xx).Value = "PF" Then
                            shooter = Visitorteam(1, xx).Value
                            ' Example: a G-listed PF with history 52 shoots at 20, and at 10 with
                            ' an aqua points cell.
                            twopercentage = CInt(vhistory(0, xx).Value)
                            If Visitorteam(0, xx).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, xx).Style.ForeColor = Color.Red Or Visitorstats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, xx).Value) > CInt(Visitorteam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While

                    xx = 0
                    defender = ""

                    While defender = ""
                        ' The PF guards on 19-21 and the C on 22-24.
                        If (Hometeam(3, xx).Value = "PF" And Diceroll <= 21) _
                            Or (Hometeam(3, xx).Value = "C" And Diceroll >= 22) _
                                Then
                            ' Example: roll 20 picks the opposing PF and roll 23 the opposing C.
                            defender = Hometeam(1, xx).Value

                            Dpercentage = hhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                Else
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        If Hometeam(3, xx).Value = "PF" Then
                            shooter = Hometeam(1, xx).Value
                            ' The home PF scan applies the same G-only override to Hometeam column
                            ' 0.
                            twopercentage = CInt(hhistory(0, xx).Value)
                            If Hometeam(0, xx).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, xx).Style.ForeColor = Color.Red Or Homestats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, xx).Value) > CInt(Hometeam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While


                    xx = 0
                    defender = ""

                    While defender = ""
                        If (Visitorteam(3, xx).Value = "PF" And Diceroll <= 21) _
                            Or (Visitorteam(3, xx).Value = "C" And Diceroll >= 22) _
                                Then
                            defender = Visitorteam(1, xx).Value

                            Dpercentage = vhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                End If


                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & shooter & " holds, slowing things down... now " & shooter & "  drives in and fires a shot against " & defender & "..."
                        Case 2
                            pxp.Text = shooter & " checks the game clock, then goes inside hard and shoots on " & defender & "..."
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & shooter & " drives in, waits, looks, then shoots over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " throws it in to " & shooter & ", who looks, checks the clock, and shoots a jumper over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " dishes inside to " & shooter & ", who slowly backs in on " & defender & " and shoots..."
                            ' Same ball move as in the other two-point Cases: variant 2 alone
                            ' makes the shooter the ballhandler.
                            ballhandler = shooter
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " sends the ball inside to " & shooter & ", who waits, then backs in on " & defender & " and shoots..."
                    End Select
                End If

                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()

                ' A threshold can drop to zero or below. A G-listed PF set to 20 and halved to 10,
                ' with the -30 modifier, is already at -20 before Dpercentage, so no Diceroll2 of
                ' 1 or more scores.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    'They made it
                    SoundIs = "make"

                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A great effort from " & shooter & "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the tough basket..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the nice shot..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    'He missed!
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If

            ' Rolls 25-30: the C takes a two. A G-listed center shoots at 20.
            Case 25 To 30
                If vballboard.Visible = True Then
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        If Visitorteam(3, xx).Value = "C" Then
                            shooter = Visitorteam(1, xx).Value
                            ' Example: a C listed as C or F with history 55 keeps 55. Listed as G,
                            ' the same player shoots at 20.
                            twopercentage = CInt(vhistory(0, xx).Value)
                            If Visitorteam(0, xx).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, xx).Style.ForeColor = Color.Red Or Visitorstats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, xx).Value) > CInt(Visitorteam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While

                    xx = 0
                    defender = ""

                    While defender = ""
                        ' The C guards on 25-27. An SF, not a PF, guards on 28-30.
                        If (Hometeam(3, xx).Value = "C" And Diceroll <= 27) _
                            Or (Hometeam(3, xx).Value = "SF" And Diceroll >= 28) _
                                Then
                            ' Example: roll 26 picks the opposing C, roll 29 the opposing SF.
                            defender = Hometeam(1, xx).Value

                            Dpercentage = hhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                Else
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        If Hometeam(3, xx).Value = "C" Then
                            shooter = Hometeam(1, xx).Value
                            twopercentage = CInt(hhistory(0, xx).Value)
                            If Hometeam(0, xx).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, xx).Style.ForeColor = Color.Red Or Homestats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, xx).Value) > CInt(Hometeam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While


                    xx = 0
                    defender = ""

                    While defender = ""
                        ' The home offence's C is guarded by the visitor C on 25-27 and by the
                        ' visitor SF on 28-30.
                        If (Visitorteam(3, xx).Value = "C" And Diceroll <= 27) _
                            Or (Visitorteam(3, xx).Value = "SF" And Diceroll >= 28) _
                                Then
                            defender = Visitorteam(1, xx).Value

                            Dpercentage = vhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & shooter & " rumbles in slowly, looks, then fires a jumper over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & shooter & " waits, then forces the ball in against " & defender & " and puts up a shot..."
                        Case 3
                            pxp.Text = shooter & " patiently waits, watches the game clock tick down, then drives hard and shoots on " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " passes to " & shooter & ", who waits, then puts up a shot over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " passes down inside to " & shooter & ", who slows things down against " & defender & ", then shoots..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " watches the game clock tick down, then sends the ball deep to " & shooter & ", who drives on " & defender & " and puts up a shot..."
                    End Select
                End If

                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()

                ' Example: twopercentage 55, level 0 modifier 0 and Dpercentage 12 give a make
                ' when Diceroll2 <= 43.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    'They made it
                    SoundIs = "make"

                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! " & shooter & " worked hard on that one..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the nice strong shot..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the tough shot..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    'He missed!
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If

            ' Rolls 31-34: the C again, but the defender is always the opposing PF.
            Case 31 To 34
                ' The shooter pick is identical to Case 25 To 30. Only the defender rule changes.
                If vballboard.Visible = True Then
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        If Visitorteam(3, xx).Value = "C" Then
                            shooter = Visitorteam(1, xx).Value
                            twopercentage = CInt(vhistory(0, xx).Value)
                            If Visitorteam(0, xx).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, xx).Style.ForeColor = Color.Red Or Visitorstats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, xx).Value) > CInt(Visitorteam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While

                    xx = 0
                    defender = ""

                    While defender = ""
                        ' With no roll split, the first PF row on the home grid guards the visitor
                        ' C for all four rolls.
                        If (Hometeam(3, xx).Value = "PF") Then
                            defender = Hometeam(1, xx).Value

                            Dpercentage = hhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                Else
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        If Hometeam(3, xx).Value = "C" Then
                            shooter = Hometeam(1, xx).Value
                            twopercentage = CInt(hhistory(0, xx).Value)
                            If Hometeam(0, xx).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, xx).Style.ForeColor = Color.Red Or Homestats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, xx).Value) > CInt(Hometeam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While


                    xx = 0
                    defender = ""

                    While defender = ""
                        ' On the home half, the first visitor PF row guards the home C for all of
                        ' 31-34.
                        If (Visitorteam(3, xx).Value = "PF") Then
                            defender = Visitorteam(1, xx).Value

                            Dpercentage = vhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & shooter & " rumbles in slowly, looks, then fires a jumper over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & shooter & " waits, then forces the ball in against " & defender & " and puts up a shot..."
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & shooter & " patiently waits, then drives hard and shoots on " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " passes to " & shooter & ", who patiently waits, then puts up a shot over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " passes down inside to " & shooter & ", who slows things down against " & defender & ", then shoots..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " watches the game clock tick down, then sends the ball deep to " & shooter & ", who drives on " & defender & " and puts up a shot..."
                    End Select
                End If

                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()

                ' Same two-point threshold as every other jump-shot Case. Only the PF defender's
                ' column-6 value differs from Case 25 To 30.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    'They made it
                    SoundIs = "make"

                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! " & shooter & " worked hard on that one..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the nice strong shot..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the tough shot..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    'He missed!
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If


            ' Roll 35: automatic C dunk. No make roll is made and the possession is settled in
            ' full within this Case.
            Case 35
                ' The dunk sound plays before any state changes. Jump shots only set SoundIs and
                ' do not call play_sound here.
                SoundIs = "dunk"
                play_sound()
                ' twopercentage is still worked out for the dunk shooter, but no make test reads
                ' it in this Case, and the reset at the end sets it back to 0.
                If vballboard.Visible = True Then
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        ' The first C row supplies the dunker. A G-listed C still gets the 20,
                        ' which has no effect on a dunk.
                        If Visitorteam(3, xx).Value = "C" Then
                            shooter = Visitorteam(1, xx).Value
                            twopercentage = CInt(vhistory(0, xx).Value)
                            If Visitorteam(0, xx).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, xx).Style.ForeColor = Color.Red Or Visitorstats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, xx).Value) > CInt(Visitorteam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While

                    ' No defender is picked for a dunk; defender keeps its earlier value and none
                    ' of the dunk texts uses it.
                    xx = 0

                Else
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        ' Home mirror: the first Hometeam row with slot C dunks.
                        If Hometeam(3, xx).Value = "C" Then
                            shooter = Hometeam(1, xx).Value
                            twopercentage = CInt(hhistory(0, xx).Value)
                            If Hometeam(0, xx).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, xx).Style.ForeColor = Color.Red Or Homestats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, xx).Value) > CInt(Hometeam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While

                    xx = 0
                End If
                ' The dunk texts contain no defender name, so the empty defender from the start of
                ' the call never appears in them.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " slows things down in the final seconds, then turns, drives, and JAMS it home!"
                        Case 2
                            pxp.Text = shooter & " waits for the game clock to wind down, then drives and SLAMS home the finish!"
                        Case 3
                            pxp.Text = shooter & " patiently waits as the game clock ticks down, then drives and POWERS home the slam dunk!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "Holding for the last shot... " & ballhandler & " waits, then dishes inside to " & shooter & ", who SLAMS it home!"
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " passes inside to " & shooter & ", who waits, looks, turns, and DUNKS it home!"
                            ' After this variant ballhandler equals shooter, so the assist test
                            ' below credits nobody for it.
                            ballhandler = shooter
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " moves the ball inside to " & shooter & ", who waits, sees an opening, and HAMMERS home the dunk!"
                    End Select
                End If

                ' Diceroll2 is cleared because the dunk scores here without a roll against it.
                Diceroll2 = 0

                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        ' A dunk adds the whole remaining time, not time - 2, and leaves 0 on the
                        ' clock.
                        vseconds(xx) = vseconds(xx) + time
                        ' Example: with 10 seconds left, each active row gains 10, against 8 for a
                        ' jump shot at the same point.
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next

                ' A dunk leaves 0 on the clock. Jump shots and most hand-offs leave 2, and the
                ' turnover and Case 83 To 86 leave 6.
                time = 0
                ' clockadjust runs with time already at 0, before the score and stats change.
                clockadjust()

                ' In VB each Case block is its own scope, so search and guy here do not clash with
                ' the same names in the other dunk Cases.
                Dim search As String
                Dim guy As Integer

                ' search and guy are set here and again inside each branch. The outer values are
                ' never read.
                search = ""
                guy = 0
                If vballboard.Visible = True Then


                    search = ""
                    guy = 0

                    While search = ""
                        ' The shooter is looked up again by name to find their row. Two players
                        ' with the same name resolve to the first row.
                        If Visitorteam(1, guy).Value = shooter Then
                            search = "good"
                        Else
                            guy = guy + 1
                        End If
                    End While
                    ' search is cleared after the scan and not read again.
                    search = ""

                    ' The score label shows the running total and is refreshed at once, before the
                    ' stat grid updates.
                    vscore = vscore + 2
                    ' vscoreboard.Text gets the number vscore through VB's implicit conversion to
                    ' text.
                    vscoreboard.Text = vscore

                    vscoreboard.Refresh()

                    ' The running totals live in vpoints, vFGA and vFGM, and the grid cells are
                    ' rewritten from them. A value typed into the grid is overwritten here.
                    vpoints(guy) = vpoints(guy) + 2
                    ' A dunk adds one attempt and one make at once. Example: an FG cell of 4-8
                    ' becomes 5-9.
                    vFGA(guy) = vFGA(guy) + 1
                    vFGM(guy) = vFGM(guy) + 1
                    Visitorstats(10, guy).Value = vpoints(guy)
                    ' Gold marks points above the player's column-2 value. Example: column 2 = 12
                    ' goes Gold at 13.
                    If Visitorstats(10, guy).Value > Visitorteam(2, guy).Value Then
                        ' Gold is only ever set here, never cleared. A cell that already turned
                        ' Gold keeps the colour on later dunks that pass through this test.
                        Visitorstats(10, guy).Style.ForeColor = Color.Gold
                    End If
                    ' Aqua marks points at least twice column 2 (24 for 12). It is tested after
                    ' Gold, so it wins. An Aqua points cell also halves that player's percentage
                    ' on later shots.
                    If Visitorstats(10, guy).Value >= Visitorteam(2, guy).Value * 2 Then
                        Visitorstats(10, guy).Style.ForeColor = Color.Aqua
                    End If
                    ' FG cell format is made-attempted, for example "5-9".
                    Visitorstats(1, guy).Value = vFGM(guy) & "-" & vFGA(guy)


                    ' The ballhandler is credited with an assist only when the ball was passed.
                    ' The loop needs ballhandler to be a name on the scoring team.
                    If ballhandler <> shooter Then
                        ' RY and IP exist only inside this If. The assist scan uses the same
                        ' name-match pattern as the shooter scan.
                        Dim RY As Integer
                        Dim IP As String
                        RY = 0
                        IP = ""

                        While IP = ""
                            If Visitorteam(1, RY).Value = ballhandler Then
                                IP = "good"
                            Else
                                RY = RY + 1
                            End If
                        End While
                        IP = ""
                        ' vAST holds the running assist count, and column 5 of the grid shows it.
                        vAST(RY) = vAST(RY) + 1
                        Visitorstats(5, RY).Value = vAST(RY)

                    End If
                    ' The visitor grid is refreshed here and again after the If, so it is redrawn
                    ' twice when the visitors score.
                    Visitorstats.Refresh()
                Else
                    ' Home mirror: hscore, hpoints, hFGA, hFGM and hAST with the Homestats grid.
                    search = ""
                    guy = 0

                    While search = ""
                        If Hometeam(1, guy).Value = shooter Then
                            search = "good"
                        Else
                            guy = guy + 1
                        End If
                    End While
                    search = ""

                    ' Two points go onto hscore before the label and the grid change, in the same
                    ' order as the visitor half.
                    hscore = hscore + 2
                    hscoreboard.Text = hscore

                    hscoreboard.Refresh()

                    hpoints(guy) = hpoints(guy) + 2
                    hFGA(guy) = hFGA(guy) + 1
                    hFGM(guy) = hFGM(guy) + 1
                    Homestats(10, guy).Value = hpoints(guy)
                    If Homestats(10, guy).Value > Hometeam(2, guy).Value Then
                        Homestats(10, guy).Style.ForeColor = Color.Gold
                    End If
                    ' Example: a column-2 value of 10 makes the points cell Gold at 11 and Aqua at
                    ' 20.
                    If Homestats(10, guy).Value >= Hometeam(2, guy).Value * 2 Then
                        Homestats(10, guy).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, guy).Value = hFGM(guy) & "-" & hFGA(guy)

                    ' On the home side, too, an assist is credited only when the ball was passed
                    ' and ballhandler was not set to the shooter.
                    If ballhandler <> shooter Then
                        Dim ER As Integer
                        Dim UI As String
                        ER = 0
                        UI = ""

                        While UI = ""
                            If Hometeam(1, ER).Value = ballhandler Then
                                UI = "good"
                            Else
                                ER = ER + 1
                            End If
                        End While
                        UI = ""
                        hAST(ER) = hAST(ER) + 1
                        Homestats(5, ER).Value = hAST(ER)
                    End If

                    Homestats.Refresh()
                End If

                ' Both grids are refreshed, whichever team scored, after the refresh inside the
                ' branch.
                Visitorstats.Refresh()
                Homestats.Refresh()
                ' The possession ends here: ballhandler is cleared and the ball boards are swapped
                ' to give the other team the ball.
                ballhandler = ""
                ' The ball boards have not changed since the start of the call. This test
                ' therefore still names the team that scored, and that team gives up the ball.
                If vballboard.Visible = True Then
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If

                ' Per-shot state is reset because the dunk settled everything itself. Leaving
                ' shotresult or possessionflip set would let later code apply the shot a second
                ' time.
                shotresult = False
                ' allowsubs is turned off in each Case that settles the possession here: the dunks
                ' and the out-of-bounds turnover.
                allowsubs = False
                possessionflip = False
                shotresolutionpxp = ""
                shotpointresults = 0
                FGAresult = 0
                FGmade = 0
                ' THREEPA and THREEPM are cleared even though a dunk never sets them, so no
                ' three-point flag left from earlier survives this Case.
                THREEPA = 0
                THREEPM = 0
                FTAresult = 0
                FTMresult = 0
                PFresult = 0
                twopercentage = 0
                threepercentge = 0
                Dpercentage = 0
                extratimeremoved = 0
                ' Nothing in this method sets the Board fields; they are only cleared here with
                ' the rest.
                Boardresultforballhandler = 0
                Boardballhandlerbucket = False
                thereisaDfoul = False
                clearballhandler = False
                BoardFGAresult = 0
                BoardFGmade = 0
                Boardshotpointresults = 0
                ' addtofouls and Fouler are cleared too, though no dunk path sets them.
                addtofouls = 0
                Fouler = ""

                ' shooter and defender are cleared last, after the scoring and assist scans that
                ' matched on them.
                shooter = ""
                defender = ""

            ' Rolls 36-37: block. Every block Case uses the 2-second hold, then hands off to FCSB.
            Case 36 To 37
                ' A block picks no shooter or defender here, so both are still empty from the
                ' start of the call. FCSB is called with no arguments once FCSBid is set.
                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()
                ' "blocki" is the id for all five block Cases: 36-37, 43-44, 70-71, 76-77 and
                ' 93-95.
                FCSBid = "blocki"
                FCSB()

            ' Rolls 38-41: the active player with the highest column-2 value takes a two. LOWER
            ' holds the running maximum despite its name.
            Case 38 To 41
                Dim LOWER As Decimal
                ' Because LOWER starts at 0 and the test is a strict >, a row whose column-2 value
                ' is 0 or negative can never be picked.
                LOWER = 0
                If vballboard.Visible = True Then
                    xx = 0
                    shooter = ""
                    ' xx goes up on every pass, so While xx <> 12 walks rows 0 to 11 exactly once.
                    While xx <> 12
                        ' The strict > keeps the first row on a tie. twopercentage is recomputed
                        ' each time a new leader is found, so it ends on the chosen shooter. With
                        ' no active rows, shooter stays empty.
                        If Visitorteam(3, xx).Value <> "" And CDec(Visitorteam(2, xx).Value) > LOWER Then
                            shooter = Visitorteam(1, xx).Value
                            twopercentage = CInt(vhistory(0, xx).Value)
                            ' The override covers an F-listed PG, a C-listed PG or SG, and a
                            ' G-listed PF or C. An F in any other slot keeps its own percentage.
                            If Visitorteam(0, xx).Value = "F" And Visitorteam(3, xx).Value = "PG" _
                                Or (Visitorteam(0, xx).Value = "C" And (Visitorteam(3, xx).Value = "PG" Or Visitorteam(3, xx).Value = "SG")) _
                                Or (Visitorteam(0, xx).Value = "G" And (Visitorteam(3, xx).Value = "PF" Or Visitorteam(3, xx).Value = "C")) _
                                Then
                                ' VB's And binds tighter than Or, so the unbracketed first test
                                ' reads as (F And PG). The home half brackets the whole condition
                                ' with the same meaning.
                                twopercentage = 20
                            End If
                            If Visitorstats(0, xx).Style.ForeColor = Color.Red Or Visitorstats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, xx).Value) > CInt(Visitorteam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            ' Example: active rows with column-2 values 8, 15, 15 and 11 pick the
                            ' first 15. twopercentage ends on that player's value, because the
                            ' later rows fail the test.
                            LOWER = Visitorteam(2, xx).Value
                        End If
                        xx = xx + 1
                    End While

                    xx = 0
                    ' LOWER is zeroed after the scan, but the defender scan does not read it.
                    LOWER = 0
                    defender = ""
                    While defender = ""
                        ' For this shot the defender is always the opposing SG.
                        If Hometeam(3, xx).Value = "SG" Then
                            defender = Hometeam(1, xx).Value

                            Dpercentage = hhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                Else
                    xx = 0
                    shooter = ""
                    While xx <> 12
                        ' In the home half LOWER is still 0 from its declaration, since only the
                        ' visitor half changes it.
                        If Hometeam(3, xx).Value <> "" And CDec(Hometeam(2, xx).Value) > LOWER Then
                            shooter = Hometeam(1, xx).Value
                            twopercentage = CInt(hhistory(0, xx).Value)
                            If (Hometeam(0, xx).Value = "F" And Hometeam(3, xx).Value = "PG" _
                                Or (Hometeam(0, xx).Value = "C" And (Hometeam(3, xx).Value = "PG" Or Hometeam(3, xx).Value = "SG")) _
                                Or (Hometeam(0, xx).Value = "G" And (Hometeam(3, xx).Value = "PF" Or Hometeam(3, xx).Value = "C"))) Then
                                twopercentage = 20
                            End If
                            If Homestats(0, xx).Style.ForeColor = Color.Red Or Homestats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, xx).Value) > CInt(Hometeam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            LOWER = Hometeam(2, xx).Value
                        End If
                        xx = xx + 1
                    End While

                    xx = 0
                    LOWER = 0
                    defender = ""
                    While defender = ""
                        ' On the home half, the first visitor SG row guards for all of 38-41.
                        If Visitorteam(3, xx).Value = "SG" Then
                            defender = Visitorteam(1, xx).Value

                            Dpercentage = vhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & shooter & " slows things down, hesitates, and fires a jumper over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & shooter & " holds the ball and waits, then drives and shoots over " & defender & "..."
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & shooter & " slows down the tempo, then fires over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " waits and passes to " & shooter & ", who fires a shot over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " slows things down, then feeds " & shooter & ", who shoots a jumper over " & defender & "..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " waits, looks, and passes to " & shooter & ", who shoots against " & defender & "..."
                    End Select
                End If

                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()

                ' Example: the top player at twopercentage 47, with level 1 modifier 0 and SG
                ' Dpercentage 5, scores on Diceroll2 <= 42.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    'They made it
                    SoundIs = "make"

                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A nice shot from " & shooter & "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the nice shot..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the shot..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    'He missed!
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If

            ' Roll 42: automatic PF dunk, scored in full here like Case 35.
            Case 42
                ' Same scoring sequence as Case 35, with the first PF row as dunker.
                SoundIs = "dunk"
                play_sound()
                If vballboard.Visible = True Then
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        If Visitorteam(3, xx).Value = "PF" Then
                            shooter = Visitorteam(1, xx).Value
                            twopercentage = CInt(vhistory(0, xx).Value)
                            ' A G-listed PF still gets the flat 20, though the dunk never tests
                            ' it.
                            If Visitorteam(0, xx).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, xx).Style.ForeColor = Color.Red Or Visitorstats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, xx).Value) > CInt(Visitorteam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While


                    ' xx is reset, and no defender scan follows.
                    xx = 0
                Else
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        If Hometeam(3, xx).Value = "PF" Then
                            shooter = Hometeam(1, xx).Value
                            twopercentage = CInt(hhistory(0, xx).Value)
                            If Hometeam(0, xx).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, xx).Style.ForeColor = Color.Red Or Homestats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, xx).Value) > CInt(Hometeam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While


                    xx = 0
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & shooter & " slows things down, then splits the defense and JAMS it home!"
                        Case 2
                            pxp.Text = shooter & " backs in on the defense as the game clock ticks down, then SLAMS home the finish!"
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & shooter & " patiently holds, then turns and powers home the SLAM dunk!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " dishes inside to " & shooter & ", who slows things down, then penetrates and JAMS!"
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " passes inside to " & shooter & ", who holds, looks, turns, and DUNKS it!"
                            ' This variant removes the assist, because ballhandler now equals
                            ' shooter.
                            ballhandler = shooter
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " slows things down, then lobs the ball inside to " & shooter & ", who HAMMERS home the dunk!"
                    End Select
                End If

                Diceroll2 = 0

                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        ' The same full-time charge as in the other dunks: the clock goes from
                        ' time to 0.
                        vseconds(xx) = vseconds(xx) + time
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next

                time = 0
                clockadjust()

                Dim search As String
                Dim guy As Integer

                search = ""
                guy = 0
                If vballboard.Visible = True Then


                    search = ""
                    guy = 0

                    While search = ""
                        If Visitorteam(1, guy).Value = shooter Then
                            search = "good"
                        Else
                            guy = guy + 1
                        End If
                    End While
                    search = ""

                    ' The visitor score moves by 2 and its label is redrawn before any stat cell
                    ' changes.
                    vscore = vscore + 2
                    vscoreboard.Text = vscore

                    vscoreboard.Refresh()

                    vpoints(guy) = vpoints(guy) + 2
                    vFGA(guy) = vFGA(guy) + 1
                    vFGM(guy) = vFGM(guy) + 1
                    Visitorstats(10, guy).Value = vpoints(guy)
                    If Visitorstats(10, guy).Value > Visitorteam(2, guy).Value Then
                        Visitorstats(10, guy).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, guy).Value >= Visitorteam(2, guy).Value * 2 Then
                        Visitorstats(10, guy).Style.ForeColor = Color.Aqua
                    End If
                    Visitorstats(1, guy).Value = vFGM(guy) & "-" & vFGA(guy)

                    ' The passer is found by name on the scoring team's grid and gets one assist
                    ' in column 5.
                    If ballhandler <> shooter Then
                        Dim RY As Integer
                        Dim IP As String
                        RY = 0
                        IP = ""

                        While IP = ""
                            If Visitorteam(1, RY).Value = ballhandler Then
                                IP = "good"
                            Else
                                RY = RY + 1
                            End If
                        End While
                        IP = ""
                        vAST(RY) = vAST(RY) + 1
                        Visitorstats(5, RY).Value = vAST(RY)

                    End If
                    Visitorstats.Refresh()
                Else
                    search = ""
                    guy = 0

                    While search = ""
                        If Hometeam(1, guy).Value = shooter Then
                            search = "good"
                        Else
                            guy = guy + 1
                        End If
                    End While
                    search = ""

                    hscore = hscore + 2
                    hscoreboard.Text = hscore

                    hscoreboard.Refresh()

                    hpoints(guy) = hpoints(guy) + 2
                    hFGA(guy) = hFGA(guy) + 1
                    hFGM(guy) = hFGM(guy) + 1
                    Homestats(10, guy).Value = hpoints(guy)
                    If Homestats(10, guy).Value > Hometeam(2, guy).Value Then
                        Homestats(10, guy).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, guy).Value >= Hometeam(2, guy).Value * 2 Then
                        Homestats(10, guy).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, guy).Value = hFGM(guy) & "-" & hFGA(guy)


                    If ballhandler <> shooter Then
                        Dim ER As Integer
                        Dim UI As String
                        ER = 0
                        UI = ""

                        While UI = ""
                            If Hometeam(1, ER).Value = ballhandler Then
                                UI = "good"
                            Else
                                ER = ER + 1
                            End If
                        End While
                        UI = ""
                        hAST(ER) = hAST(ER) + 1
                        Homestats(5, ER).Value = hAST(ER)

                    End If
                    Homestats.Refresh()
                End If

                Visitorstats.Refresh()
                Homestats.Refresh()
                ' ballhandler is cleared only after the assist scan has used it.
                ballhandler = ""
                If vballboard.Visible = True Then
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If

                ' The same reset list as Case 35 follows, so no flag from this dunk is left for
                ' code after the call.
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


            ' Rolls 43-44: block, same handling as 36-37.
            Case 43 To 44
                ' Rolls 43-44 reach this Case unchanged at level 0 and below. From level 1 up, the
                ' bad-outcome list converts part of them to 69.
                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()
                FCSBid = "blocki"
                FCSB()

            ' Rolls 45-47: the top column-2 player shoots a two, guarded by the opposing PF.
            Case 45 To 47
                ' HIGHER works exactly like LOWER in Case 38 To 41: a running maximum of column 2,
                ' tested with a strict >.
                Dim HIGHER As Decimal
                HIGHER = 0
                If vballboard.Visible = True Then
                    xx = 0
                    shooter = ""
                    While xx <> 12
                        If Visitorteam(3, xx).Value <> "" And CDec(Visitorteam(2, xx).Value) > HIGHER Then
                            shooter = Visitorteam(1, xx).Value
                            twopercentage = CInt(vhistory(0, xx).Value)
                            If Visitorteam(0, xx).Value = "F" And Visitorteam(3, xx).Value = "PG" _
                                Or (Visitorteam(0, xx).Value = "C" And (Visitorteam(3, xx).Value = "PG" Or Visitorteam(3, xx).Value = "SG")) _
                                Or (Visitorteam(0, xx).Value = "G" And (Visitorteam(3, xx).Value = "PF" Or Visitorteam(3, xx).Value = "C")) _
                                Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, xx).Style.ForeColor = Color.Red Or Visitorstats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, xx).Value) > CInt(Visitorteam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            ' Example: column-2 values 10, 22 and 19 on active rows pick the 22.
                            ' twopercentage is that player's value after cuts.
                            HIGHER = Visitorteam(2, xx).Value
                        End If
                        xx = xx + 1
                    End While

                    xx = 0
                    HIGHER = 0
                    defender = ""
                    While defender = ""
                        ' With no roll split, the first PF row on the home grid guards for all
                        ' three rolls.
                        If Hometeam(3, xx).Value = "PF" Then
                            defender = Hometeam(1, xx).Value

                            Dpercentage = hhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                Else
                    xx = 0
                    shooter = ""
                    While xx <> 12
                        If Hometeam(3, xx).Value <> "" And CDec(Hometeam(2, xx).Value) > HIGHER Then
                            shooter = Hometeam(1, xx).Value
                            twopercentage = CInt(hhistory(0, xx).Value)
                            If (Hometeam(0, xx).Value = "F" And Hometeam(3, xx).Value = "PG" _
                                Or (Hometeam(0, xx).Value = "C" And (Hometeam(3, xx).Value = "PG" Or Hometeam(3, xx).Value = "SG")) _
                                Or (Hometeam(0, xx).Value = "G" And (Hometeam(3, xx).Value = "PF" Or Hometeam(3, xx).Value = "C"))) Then
                                twopercentage = 20
                            End If
                            If Homestats(0, xx).Style.ForeColor = Color.Red Or Homestats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, xx).Value) > CInt(Hometeam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            HIGHER = Hometeam(2, xx).Value
                        End If
                        xx = xx + 1
                    End While

                    xx = 0
                    HIGHER = 0
                    defender = ""
                    While defender = ""
                        ' On the home half, the first visitor PF row guards for all of 45-47.
                        If Visitorteam(3, xx).Value = "PF" Then
                            defender = Visitorteam(1, xx).Value

                            Dpercentage = vhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & shooter & " slows things down, hesitates, and fires a jumper over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & shooter & " holds the ball and waits, then drives and shoots over " & defender & "..."
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & shooter & " slows down the tempo, then fires over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " waits and passes to " & shooter & ", who fires a shot over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " slows things down, then feeds " & shooter & ", who shoots a jumper over " & defender & "..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " waits, looks, and passes to " & shooter & ", who shoots against " & defender & "..."
                    End Select
                End If

                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()

                ' Example: twopercentage 40, modifier -10 at level -1 and Dpercentage 6 give a
                ' make when Diceroll2 <= 24.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    'They made it
                    SoundIs = "make"

                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A nice shot from " & shooter & "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the nice shot..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the shot..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    'He missed!
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If

            ' Rolls 48-50: the same shooter pick as 45-47, guarded by the opposing C.
            Case 48 To 50
                ' This Case is declared exactly like 45-47. Only the defender slot differs: the
                ' first C row.
                Dim HIGHER As Decimal
                HIGHER = 0
                If vballboard.Visible = True Then
                    xx = 0
                    shooter = ""
                    While xx <> 12
                        If Visitorteam(3, xx).Value <> "" And CDec(Visitorteam(2, xx).Value) > HIGHER Then
                            shooter = Visitorteam(1, xx).Value
                            twopercentage = CInt(vhistory(0, xx).Value)
                            If Visitorteam(0, xx).Value = "F" And Visitorteam(3, xx).Value = "PG" _
                                Or (Visitorteam(0, xx).Value = "C" And (Visitorteam(3, xx).Value = "PG" Or Visitorteam(3, xx).Value = "SG")) _
                                Or (Visitorteam(0, xx).Value = "G" And (Visitorteam(3, xx).Value = "PF" Or Visitorteam(3, xx).Value = "C")) _
                                Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, xx).Style.ForeColor = Color.Red Or Visitorstats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, xx).Value) > CInt(Visitorteam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            HIGHER = Visitorteam(2, xx).Value
                        End If
                        xx = xx + 1
                    End While

                    xx = 0
                    HIGHER = 0
                    defender = ""
                    While defender = ""
                        ' The first home C row guards for all three rolls.
                        If Hometeam(3, xx).Value = "C" Then
                            defender = Hometeam(1, xx).Value

                            Dpercentage = hhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                Else
                    xx = 0
                    shooter = ""
                    While xx <> 12
                        If Hometeam(3, xx).Value <> "" And CDec(Hometeam(2, xx).Value) > HIGHER Then
                            shooter = Hometeam(1, xx).Value
                            twopercentage = CInt(hhistory(0, xx).Value)
                            If (Hometeam(0, xx).Value = "F" And Hometeam(3, xx).Value = "PG" _
                                Or (Hometeam(0, xx).Value = "C" And (Hometeam(3, xx).Value = "PG" Or Hometeam(3, xx).Value = "SG")) _
                                Or (Hometeam(0, xx).Value = "G" And (Hometeam(3, xx).Value = "PF" Or Hometeam(3, xx).Value = "C"))) Then
                                twopercentage = 20
                            End If
                            If Homestats(0, xx).Style.ForeColor = Color.Red Or Homestats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, xx).Value) > CInt(Hometeam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            HIGHER = Hometeam(2, xx).Value
                        End If
                        xx = xx + 1
                    End While

                    xx = 0
                    HIGHER = 0
                    defender = ""
                    While defender = ""
                        ' On the home half, the first visitor C row guards.
                        If Visitorteam(3, xx).Value = "C" Then
                            defender = Visitorteam(1, xx).Value

                            Dpercentage = vhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & shooter & " slows things down, hesitates, and fires a jumper over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & shooter & " holds the ball and waits, then drives and shoots over " & defender & "..."
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & shooter & " slows down the tempo, then fires over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " waits and passes to " & shooter & ", who fires a shot over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " slows things down, then feeds " & shooter & ", who shoots a jumper over " & defender & "..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " waits, looks, and passes to " & shooter & ", who shoots against " & defender & "..."
                    End Select
                End If

                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()

                ' Same two-point threshold. A high column-6 value on the C lowers it more than in
                ' 45-47 only when that value is larger.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    'They made it
                    SoundIs = "make"

                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A nice shot from " & shooter & "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the nice shot..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the shot..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    'He missed!
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If


            ' Rolls 51-53: open three by the active player with the best three-point history value
            ' (column 1).
            Case 51 To 53
                ' HIGHER here tracks a three-point value, not column 2, so this pick can differ
                ' from the two-point top-player Cases.
                Dim HIGHER As Decimal
                HIGHER = 0
                ' HIGHER is set twice; the second assignment changes nothing.
                HIGHER = 0
                If vballboard.Visible = True Then
                    xx = 0
                    shooter = ""
                    While xx <> 12
                        ' Open three: the shooter is the active player with the best three-point
                        ' value. The test compares the raw history value against HIGHER, but
                        ' HIGHER stores the adjusted value set below. A later row can therefore
                        ' replace a player whose percentage was cut to 20 or halved.
                        If Visitorteam(3, xx).Value <> "" And CDec(vhistory(1, xx).Value) > HIGHER Then
                            shooter = Visitorteam(1, xx).Value
                            ' threepercentge, not twopercentage, is the value the three-point make
                            ' tests read.
                            threepercentge = CInt(vhistory(1, xx).Value)
                            If (Visitorteam(0, xx).Value = "F" And Visitorteam(3, xx).Value = "PG" _
                                Or (Visitorteam(0, xx).Value = "C" And (Visitorteam(3, xx).Value = "PG" Or Visitorteam(3, xx).Value = "SG")) _
                                Or (Visitorteam(0, xx).Value = "G" And (Visitorteam(3, xx).Value = "PF" Or Visitorteam(3, xx).Value = "C"))) Then
                                threepercentge = 20
                            End If
                            If Visitorstats(0, xx).Style.ForeColor = Color.Red Or Visitorstats(10, xx).Style.ForeColor = Color.Aqua Then
                                ' Example: a raw 40 with a red minutes cell stores 20 in HIGHER. A
                                ' later active row with raw 30 then passes 30 > 20 and becomes the
                                ' shooter.
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, xx).Value) > CInt(Visitorteam(2, xx).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            ' Stores the adjusted percentage, not the raw history value compared
                            ' above.
                            HIGHER = threepercentge
                        End If
                        xx = xx + 1
                    End While

                    ' HIGHER is zeroed after the scan, and no defender scan follows for an open
                    ' three.
                    xx = 0
                    HIGHER = 0
                Else
                    xx = 0
                    shooter = ""
                    While xx <> 12
                        If Hometeam(3, xx).Value <> "" And CDec(hhistory(1, xx).Value) > HIGHER Then
                            shooter = Hometeam(1, xx).Value
                            ' The home scan compares raw hhistory column 1 with the adjusted
                            ' HIGHER in the same way.
                            threepercentge = CInt(hhistory(1, xx).Value)
                            If (Hometeam(0, xx).Value = "F" And Hometeam(3, xx).Value = "PG" _
                                Or (Hometeam(0, xx).Value = "C" And (Hometeam(3, xx).Value = "PG" Or Hometeam(3, xx).Value = "SG")) _
                                Or (Hometeam(0, xx).Value = "G" And (Hometeam(3, xx).Value = "PF" Or Hometeam(3, xx).Value = "C"))) Then
                                threepercentge = 20
                            End If
                            If Homestats(0, xx).Style.ForeColor = Color.Red Or Homestats(10, xx).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, xx).Value) > CInt(Hometeam(2, xx).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            HIGHER = threepercentge
                        End If
                        xx = xx + 1
                    End While

                    xx = 0
                    HIGHER = 0
                End If

                ' No defender is chosen for the open three, so defender stays as it was and
                ' narration here never uses it.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & shooter & " slows things down, but now has a wide-open three-pointer and takes the shot..."
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & shooter & " watches the game clock tick down, now jacks an un-challenged three..."
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & shooter & " slows the tempo down, now ends up in space to put up an open three ball..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " dishes out to " & shooter & ", who holds then shoots an open three..."
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " slows things down, then kicks it out to " & shooter & ", who's wide open for three..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " watches the game clock carefully, then passes to " & shooter & ", who puts up an open three..."
                    End Select
                End If

                ' Example: time 30 adds 28 seconds to each active row on both grids.
                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()

                ' The open three ignores Dpercentage and adds a flat +10 plus press3modifer.
                ' Example: threepercentge 38, levelshotmodifier 10, press3modifer 0 gives a make
                ' when Diceroll2 <= 58.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    'They made it
                    SoundIs = "make"

                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! An easy three points for " & shooter & "!..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " buries the open three!..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the three!..."
                    End Select
                    ' An open-three make sets all four field-goal and three-point flags and 3
                    ' points.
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
                    'He missed!
                    FGAresult = 1
                    ' A miss still sets THREEPA, so the attempt counts as a three as well as a
                    ' field-goal attempt.
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If


            ' Rolls 54-59: the PG takes a guarded three. An F- or C-listed PG shoots at 20.
            Case 54 To 59
                If vballboard.Visible = True Then
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        If Visitorteam(3, xx).Value = "PG" Then
                            shooter = Visitorteam(1, xx).Value
                            ' Column 1 of history is the three-point base, where the two-point
                            ' Cases read column 0.
                            threepercentge = CInt(vhistory(1, xx).Value)
                            If Visitorteam(0, xx).Value = "F" Or Visitorteam(0, xx).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Visitorstats(0, xx).Style.ForeColor = Color.Red Or Visitorstats(10, xx).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, xx).Value) > CInt(Visitorteam(2, xx).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While

                    xx = 0
                    defender = ""

                    While defender = ""
                        ' The PG guards on 54-56 and the SG on 57-59. The level remap's 55 and 58
                        ' depend on this split.
                        If (Hometeam(3, xx).Value = "PG" And Diceroll <= 56) _
                            Or (Hometeam(3, xx).Value = "SG" And Diceroll >= 57) _
                                Then
                            defender = Hometeam(1, xx).Value

                            ' Dpercentage comes from column 6 of the defender's history row, the
                            ' same column the two-point Cases use.
                            Dpercentage = hhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                Else
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        If Hometeam(3, xx).Value = "PG" Then
                            shooter = Hometeam(1, xx).Value
                            ' The home PG three applies the same F-or-C override to Hometeam
                            ' column 0.
                            threepercentge = CInt(hhistory(1, xx).Value)
                            If Hometeam(0, xx).Value = "F" Or Hometeam(0, xx).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Homestats(0, xx).Style.ForeColor = Color.Red Or Homestats(10, xx).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, xx).Value) > CInt(Hometeam(2, xx).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While


                    xx = 0
                    defender = ""

                    While defender = ""
                        If (Visitorteam(3, xx).Value = "PG" And Diceroll <= 56) _
                            Or (Visitorteam(3, xx).Value = "SG" And Diceroll >= 57) _
                                Then
                            defender = Visitorteam(1, xx).Value

                            Dpercentage = vhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                End If


                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            ' The guarded-three texts name the defender chosen by the 54-56 or
                            ' 57-59 split.
                            pxp.Text = "They'll play for the last shot... " & shooter & " slows things down, hesitates, and fires a three pointer with " & defender & " in his face..."
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & shooter & " holds the ball and waits, guarded closely by " & defender & "... Now " & shooter & " jacks up a three..."
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & shooter & " slows down the tempo, then fires a tough three pointer over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " waits and passes to " & shooter & ", who fires a three-pointer over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " slows things down, then feeds " & shooter & ", who shoots a three-ball over " & defender & "..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " waits, looks, and passes to " & shooter & ", who fires a three-pointer with " & defender & " in his face..."
                    End Select
                End If

                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()

                ' The guarded three subtracts the defender's Dpercentage where the open three adds
                ' 10. Example: 38 + 0 + 0 - 6 gives a make on Diceroll2 <= 32.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then
                    'They made it
                    SoundIs = "make"

                    ' Example: threepercentge 33, level 3 modifier 20, press3modifer 0 and
                    ' Dpercentage 9 give a make when Diceroll2 <= 44.
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the tough three ball..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " drains the guarded three..."
                    End Select
                    ' A three counts toward both the three-point and the overall field-goal flags.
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
                    'He missed!
                    THREEPA = 1
                    FGAresult = 1
                    extratimeremoved = 2
                    ' A guarded miss sets THREEPA and FGAresult, then hands off to checkrebound
                    ' like the two-point misses.
                    checkrebound()
                    shotresult = True
                End If

            ' Rolls 60-67: the SG takes a guarded three. Only a C-listed SG is forced to 20.
            Case 60 To 67
                If vballboard.Visible = True Then
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        If Visitorteam(3, xx).Value = "SG" Then
                            shooter = Visitorteam(1, xx).Value
                            ' Example: raw 36 with 16 points against a column-2 value of 14 gives
                            ' 26.
                            threepercentge = CInt(vhistory(1, xx).Value)
                            If Visitorteam(0, xx).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Visitorstats(0, xx).Style.ForeColor = Color.Red Or Visitorstats(10, xx).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, xx).Value) > CInt(Visitorteam(2, xx).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While

                    xx = 0
                    defender = ""

                    While defender = ""
                        ' The PG guards on 60-63 and the SG on 64-67, which gives the remap's 61
                        ' and 66 their different defenders.
                        If (Hometeam(3, xx).Value = "PG" And Diceroll <= 63) _
                            Or (Hometeam(3, xx).Value = "SG" And Diceroll >= 64) _
                                Then
                            ' Example: 61 gets the opposing PG and 66 the opposing SG.
                            defender = Hometeam(1, xx).Value

                            Dpercentage = hhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                Else
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        If Hometeam(3, xx).Value = "SG" Then
                            shooter = Hometeam(1, xx).Value
                            threepercentge = CInt(hhistory(1, xx).Value)
                            ' The home SG three applies the same C-only override.
                            If Hometeam(0, xx).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Homestats(0, xx).Style.ForeColor = Color.Red Or Homestats(10, xx).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, xx).Value) > CInt(Hometeam(2, xx).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While


                    xx = 0
                    defender = ""

                    While defender = ""
                        If (Visitorteam(3, xx).Value = "PG" And Diceroll <= 63) _
                            Or (Visitorteam(3, xx).Value = "SG" And Diceroll >= 64) _
                                Then
                            defender = Visitorteam(1, xx).Value

                            Dpercentage = vhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & shooter & " slows things down, hesitates, and fires a three pointer with " & defender & " in his face..."
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & shooter & " holds the ball and waits, guarded closely by " & defender & "... Now " & shooter & " jacks up a three..."
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & shooter & " slows down the tempo, then fires a tough three pointer over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " waits and passes to " & shooter & ", who fires a three-pointer over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " slows things down, then feeds " & shooter & ", who shoots a three-ball over " & defender & "..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " waits, looks, and passes to " & shooter & ", who fires a three-pointer with " & defender & " in his face..."
                    End Select
                End If

                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()

                ' Example: threepercentge 35, level 2 modifier 10, press3modifer 0 and Dpercentage
                ' 7 give a make when Diceroll2 <= 38.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then
                    'They made it
                    SoundIs = "make"

                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! Three points for " & shooter & "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the tough three ball..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " drains the guarded three..."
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
                    'He missed!
                    THREEPA = 1
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If

            ' Rolls 68-69: automatic dunk by the top column-2 player. No percentage is computed,
            ' since nothing is rolled. The positive levels convert their saved rolls to 69 to
            ' reach this Case.
            Case 68 To 69
                ' The sound plays before the shooter scan, as in the other dunks.
                SoundIs = "dunk"
                play_sound()
                Dim LOWER As Decimal
                LOWER = 0
                If vballboard.Visible = True Then
                    xx = 0
                    shooter = ""

                    While xx <> 12
                        ' Strict >, so on a tie the first row keeps the dunk.
                        If Visitorteam(3, xx).Value <> "" And CDec(Visitorteam(2, xx).Value) > LOWER Then
                            shooter = Visitorteam(1, xx).Value
                            ' Example: column-2 values 12, 18 and 18 pick the first 18, who scores
                            ' without any percentage being read.
                            LOWER = Visitorteam(2, xx).Value
                        End If
                        xx = xx + 1
                    End While


                    xx = 0
                    LOWER = 0
                Else
                    xx = 0
                    shooter = ""

                    While xx <> 12
                        ' The home half finds its dunker the same way on Hometeam column 2.
                        If Hometeam(3, xx).Value <> "" And CDec(Hometeam(2, xx).Value) > LOWER Then
                            shooter = Hometeam(1, xx).Value
                            LOWER = Hometeam(2, xx).Value
                        End If
                        xx = xx + 1
                    End While

                    xx = 0
                    LOWER = 0
                End If

                ' Because no percentage is computed, this shooter scan only sets shooter and
                ' LOWER.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " watches the game clock, slowing things down, then slices through the defense and JAMS it home!"
                        Case 2
                            pxp.Text = shooter & " wants the last shot, slows down the tempo, then finds a hole, hits it, and SLAMS home the finish!"
                        Case 3
                            pxp.Text = shooter & " patiently waits for an opening, game clock ticking down, now he drives in all the way through for the SLAM!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " holds the ball to control the tempo, then zips it inside to " & shooter & ", who SLAMS it home!"
                        Case 2
                            pxp.Text = ballhandler & " watches the game clock tick down, then fires a quick pass to " & shooter & ", who DUNKS it!"
                            ballhandler = shooter
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " moves the ball inside to " & shooter & ", who waits, looks, turns, and HAMMERS home the dunk!"
                    End Select
                End If

                ' Diceroll2 is cleared here as in the other dunks, since no make roll is made
                ' against it.
                Diceroll2 = 0

                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next

                ' The clock goes to 0 after every active row has been charged the whole of time.
                time = 0
                clockadjust()

                Dim search As String
                Dim guy As Integer

                search = ""
                guy = 0
                If vballboard.Visible = True Then


                    search = ""
                    guy = 0

                    While search = ""
                        If Visitorteam(1, guy).Value = shooter Then
                            search = "good"
                        Else
                            guy = guy + 1
                        End If
                    End While
                    search = ""

                    ' Same two-point score update as the positional dunks. The level conversions
                    ' to 69 make this the most common dunk at positive levels.
                    vscore = vscore + 2
                    vscoreboard.Text = vscore

                    vscoreboard.Refresh()

                    vpoints(guy) = vpoints(guy) + 2
                    vFGA(guy) = vFGA(guy) + 1
                    vFGM(guy) = vFGM(guy) + 1
                    Visitorstats(10, guy).Value = vpoints(guy)
                    If Visitorstats(10, guy).Value > Visitorteam(2, guy).Value Then
                        Visitorstats(10, guy).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, guy).Value >= Visitorteam(2, guy).Value * 2 Then
                        Visitorstats(10, guy).Style.ForeColor = Color.Aqua
                    End If
                    Visitorstats(1, guy).Value = vFGM(guy) & "-" & vFGA(guy)


                    ' Assist credit follows the same rule as the other dunks: only when the ball
                    ' was passed.
                    If ballhandler <> shooter Then
                        Dim RY As Integer
                        Dim IP As String
                        RY = 0
                        IP = ""

                        While IP = ""
                            If Visitorteam(1, RY).Value = ballhandler Then
                                IP = "good"
                            Else
                                RY = RY + 1
                            End If
                        End While
                        IP = ""
                        vAST(RY) = vAST(RY) + 1
                        Visitorstats(5, RY).Value = vAST(RY)

                    End If
                    Visitorstats.Refresh()
                Else
                    search = ""
                    guy = 0

                    While search = ""
                        If Hometeam(1, guy).Value = shooter Then
                            search = "good"
                        Else
                            guy = guy + 1
                        End If
                    End While
                    search = ""

                    hscore = hscore + 2
                    hscoreboard.Text = hscore

                    hscoreboard.Refresh()

                    hpoints(guy) = hpoints(guy) + 2
                    hFGA(guy) = hFGA(guy) + 1
                    hFGM(guy) = hFGM(guy) + 1
                    Homestats(10, guy).Value = hpoints(guy)
                    If Homestats(10, guy).Value > Hometeam(2, guy).Value Then
                        Homestats(10, guy).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, guy).Value >= Hometeam(2, guy).Value * 2 Then
                        Homestats(10, guy).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, guy).Value = hFGM(guy) & "-" & hFGA(guy)


                    If ballhandler <> shooter Then
                        Dim ER As Integer
                        Dim UI As String
                        ER = 0
                        UI = ""

                        While UI = ""
                            If Hometeam(1, ER).Value = ballhandler Then
                                UI = "good"
                            Else
                                ER = ER + 1
                            End If
                        End While
                        UI = ""
                        hAST(ER) = hAST(ER) + 1
                        Homestats(5, ER).Value = hAST(ER)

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

            ' Rolls 70-71: block.
            Case 70 To 71
                ' Rolls 70-71 get the same 2-second hold and "blocki" hand-off as every block
                ' Case.
                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()
                FCSBid = "blocki"
                FCSB()


            ' Rolls 72-74: the top column-2 player shoots a two, guarded by the opposing PG.
            Case 72 To 74
                ' LOWER plays the same running-maximum role as in Case 38 To 41.
                Dim LOWER As Decimal
                LOWER = 0
                If vballboard.Visible = True Then
                    xx = 0
                    shooter = ""
                    While xx <> 12
                        If Visitorteam(3, xx).Value <> "" And CDec(Visitorteam(2, xx).Value) > LOWER Then
                            shooter = Visitorteam(1, xx).Value
                            twopercentage = CInt(vhistory(0, xx).Value)
                            If Visitorteam(0, xx).Value = "F" And Visitorteam(3, xx).Value = "PG" _
                                Or (Visitorteam(0, xx).Value = "C" And (Visitorteam(3, xx).Value = "PG" Or Visitorteam(3, xx).Value = "SG")) _
                                Or (Visitorteam(0, xx).Value = "G" And (Visitorteam(3, xx).Value = "PF" Or Visitorteam(3, xx).Value = "C")) _
                                Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, xx).Style.ForeColor = Color.Red Or Visitorstats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, xx).Value) > CInt(Visitorteam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            LOWER = Visitorteam(2, xx).Value
                        End If
                        xx = xx + 1
                    End While

                    xx = 0
                    LOWER = 0
                    defender = ""
                    While defender = ""
                        ' The first home PG row guards for all three rolls.
                        If Hometeam(3, xx).Value = "PG" Then
                            defender = Hometeam(1, xx).Value

                            Dpercentage = hhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                Else
                    xx = 0
                    shooter = ""
                    While xx <> 12
                        If Hometeam(3, xx).Value <> "" And CDec(Hometeam(2, xx).Value) > LOWER Then
                            shooter = Hometeam(1, xx).Value
                            twopercentage = CInt(hhistory(0, xx).Value)
                            If (Hometeam(0, xx).Value = "F" And Hometeam(3, xx).Value = "PG" _
                                Or (Hometeam(0, xx).Value = "C" And (Hometeam(3, xx).Value = "PG" Or Hometeam(3, xx).Value = "SG")) _
                                Or (Hometeam(0, xx).Value = "G" And (Hometeam(3, xx).Value = "PF" Or Hometeam(3, xx).Value = "C"))) Then
                                twopercentage = 20
                            End If
                            If Homestats(0, xx).Style.ForeColor = Color.Red Or Homestats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, xx).Value) > CInt(Hometeam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            LOWER = Hometeam(2, xx).Value
                        End If
                        xx = xx + 1
                    End While

                    xx = 0
                    LOWER = 0
                    defender = ""
                    While defender = ""
                        ' On the home half, the first visitor PG row guards.
                        If Visitorteam(3, xx).Value = "PG" Then
                            defender = Visitorteam(1, xx).Value

                            Dpercentage = vhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & shooter & " slows things down, hesitates, and fires a jumper over " & defender & "..."
                        Case 2
                            pxp.Text = shooter & " holds the ball and waits--looking for the last shot--now he drives and shoots over " & defender & "..."
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & shooter & " slows down the tempo, then fires over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " waits and passes to " & shooter & ", who fires a shot over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " slows things down, then feeds " & shooter & ", who shoots a jumper over " & defender & "..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " waits, looks, and passes to " & shooter & ", who shoots against " & defender & "..."
                    End Select
                End If

                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()

                ' Example: twopercentage 50, modifier 0 and Dpercentage 11 give a make when
                ' Diceroll2 <= 39.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    'They made it
                    SoundIs = "make"

                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A nice shot from " & shooter & "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the nice shot..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the shot..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    'He missed!
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If

            ' Roll 75: automatic SF dunk. Like the SF jump shot, it has no position override.
            Case 75
                ' The SF dunk scores two points and settles the possession in full, like the other
                ' dunk Cases.
                SoundIs = "dunk"
                play_sound()
                If vballboard.Visible = True Then
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        If Visitorteam(3, xx).Value = "SF" Then
                            shooter = Visitorteam(1, xx).Value
                            ' twopercentage is computed for the SF as in the SF two, though the
                            ' dunk never tests it.
                            twopercentage = CInt(vhistory(0, xx).Value)
                            If Visitorstats(0, xx).Style.ForeColor = Color.Red Or Visitorstats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, xx).Value) > CInt(Visitorteam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While


                    xx = 0
                Else
                    xx = 0
                    shooter = ""

                    While shooter = ""
                        If Hometeam(3, xx).Value = "SF" Then
                            shooter = Hometeam(1, xx).Value
                            ' The home half finds the first Hometeam SF row.
                            twopercentage = CInt(hhistory(0, xx).Value)
                            If Homestats(0, xx).Style.ForeColor = Color.Red Or Homestats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, xx).Value) > CInt(Hometeam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            xx = xx + 1
                        End If
                    End While


                    xx = 0
                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & shooter & " slows things down, then splits the defense and JAMS it home!"
                        Case 2
                            pxp.Text = shooter & " turns in on the defense as the game clock ticks down, then SLAMS home the finish!"
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & shooter & " patiently holds, then turns and powers home the SLAM dunk!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " dishes inside to " & shooter & ", who slows things down, then penetrates and JAMS!"
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " passes inside to " & shooter & ", who holds, looks, turns, and DUNKS it!"
                            ballhandler = shooter
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " slows things down, then lobs the ball inside to " & shooter & ", who HAMMERS home the dunk!"
                    End Select
                End If

                Diceroll2 = 0

                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next

                time = 0
                clockadjust()

                Dim search As String
                Dim guy As Integer

                search = ""
                guy = 0
                If vballboard.Visible = True Then


                    search = ""
                    guy = 0

                    While search = ""
                        If Visitorteam(1, guy).Value = shooter Then
                            search = "good"
                        Else
                            guy = guy + 1
                        End If
                    End While
                    search = ""

                    ' Two points go on vscore, and the SF's row gets the attempt and the make.
                    vscore = vscore + 2
                    vscoreboard.Text = vscore

                    vscoreboard.Refresh()

                    vpoints(guy) = vpoints(guy) + 2
                    vFGA(guy) = vFGA(guy) + 1
                    vFGM(guy) = vFGM(guy) + 1
                    Visitorstats(10, guy).Value = vpoints(guy)
                    If Visitorstats(10, guy).Value > Visitorteam(2, guy).Value Then
                        Visitorstats(10, guy).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, guy).Value >= Visitorteam(2, guy).Value * 2 Then
                        Visitorstats(10, guy).Style.ForeColor = Color.Aqua
                    End If
                    Visitorstats(1, guy).Value = vFGM(guy) & "-" & vFGA(guy)

                    If ballhandler <> shooter Then
                        Dim RY As Integer
                        Dim IP As String
                        RY = 0
                        IP = ""

                        While IP = ""
                            If Visitorteam(1, RY).Value = ballhandler Then
                                IP = "good"
                            Else
                                RY = RY + 1
                            End If
                        End While
                        IP = ""
                        vAST(RY) = vAST(RY) + 1
                        Visitorstats(5, RY).Value = vAST(RY)

                    End If
                    Visitorstats.Refresh()
                Else
                    search = ""
                    guy = 0

                    While search = ""
                        If Hometeam(1, guy).Value = shooter Then
                            search = "good"
                        Else
                            guy = guy + 1
                        End If
                    End While
                    search = ""

                    hscore = hscore + 2
                    hscoreboard.Text = hscore

                    hscoreboard.Refresh()

                    hpoints(guy) = hpoints(guy) + 2
                    hFGA(guy) = hFGA(guy) + 1
                    hFGM(guy) = hFGM(guy) + 1
                    Homestats(10, guy).Value = hpoints(guy)
                    If Homestats(10, guy).Value > Hometeam(2, guy).Value Then
                        Homestats(10, guy).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, guy).Value >= Hometeam(2, guy).Value * 2 Then
                        Homestats(10, guy).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, guy).Value = hFGM(guy) & "-" & hFGA(guy)

                    If ballhandler <> shooter Then
                        Dim ER As Integer
                        Dim UI As String
                        ER = 0
                        UI = ""

                        While UI = ""
                            If Hometeam(1, ER).Value = ballhandler Then
                                UI = "good"
                            Else
                                ER = ER + 1
                            End If
                        End While
                        UI = ""
                        hAST(ER) = hAST(ER) + 1
                        Homestats(5, ER).Value = hAST(ER)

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

            ' Rolls 76-77: block.
            Case 76 To 77
                ' Rolls 76-77 get the same block hand-off.
                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()
                FCSBid = "blocki"
                FCSB()


            ' Rolls 78-80: the top column-2 player shoots a two, guarded by the opposing SF.
            Case 78 To 80
                ' LOWER again tracks the top column-2 value.
                Dim LOWER As Decimal
                LOWER = 0
                If vballboard.Visible = True Then
                    xx = 0
                    shooter = ""
                    While xx <> 12
                        If Visitorteam(3, xx).Value <> "" And CDec(Visitorteam(2, xx).Value) > LOWER Then
                            shooter = Visitorteam(1, xx).Value
                            twopercentage = CInt(vhistory(0, xx).Value)
                            If Visitorteam(0, xx).Value = "F" And Visitorteam(3, xx).Value = "PG" _
                                Or (Visitorteam(0, xx).Value = "C" And (Visitorteam(3, xx).Value = "PG" Or Visitorteam(3, xx).Value = "SG")) _
                                Or (Visitorteam(0, xx).Value = "G" And (Visitorteam(3, xx).Value = "PF" Or Visitorteam(3, xx).Value = "C")) _
                                Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, xx).Style.ForeColor = Color.Red Or Visitorstats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, xx).Value) > CInt(Visitorteam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            LOWER = Visitorteam(2, xx).Value
                        End If
                        xx = xx + 1
                    End While

                    xx = 0
                    LOWER = 0
                    defender = ""
                    While defender = ""
                        ' The first home SF row guards for all three rolls.
                        If Hometeam(3, xx).Value = "SF" Then
                            defender = Hometeam(1, xx).Value

                            Dpercentage = hhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                Else
                    xx = 0
                    shooter = ""
                    While xx <> 12
                        If Hometeam(3, xx).Value <> "" And CDec(Hometeam(2, xx).Value) > LOWER Then
                            shooter = Hometeam(1, xx).Value
                            twopercentage = CInt(hhistory(0, xx).Value)
                            If (Hometeam(0, xx).Value = "F" And Hometeam(3, xx).Value = "PG" _
                                Or (Hometeam(0, xx).Value = "C" And (Hometeam(3, xx).Value = "PG" Or Hometeam(3, xx).Value = "SG")) _
                                Or (Hometeam(0, xx).Value = "G" And (Hometeam(3, xx).Value = "PF" Or Hometeam(3, xx).Value = "C"))) Then
                                twopercentage = 20
                            End If
                            If Homestats(0, xx).Style.ForeColor = Color.Red Or Homestats(10, xx).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, xx).Value) > CInt(Hometeam(2, xx).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            LOWER = Hometeam(2, xx).Value
                        End If
                        xx = xx + 1
                    End While

                    xx = 0
                    LOWER = 0
                    defender = ""
                    While defender = ""
                        ' On the home half, the first visitor SF row guards.
                        If Visitorteam(3, xx).Value = "SF" Then
                            defender = Visitorteam(1, xx).Value

                            Dpercentage = vhistory(6, xx).Value

                        Else
                            xx = xx + 1
                        End If
                    End While
                End If

                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & shooter & " slows things down, hesitates, and fires a jumper over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & shooter & " holds the ball and waits, then drives and shoots over " & defender & "..."
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & shooter & " slows down the tempo, then fires over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " waits and passes to " & shooter & ", who fires a shot over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " slows things down, then feeds " & shooter & ", who shoots a jumper over " & defender & "..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = "They'll play for the last shot... " & ballhandler & " waits, looks, and passes to " & shooter & ", who shoots against " & defender & "..."
                    End Select
                End If

                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()

                ' Same two-point threshold, with the SF defender's column-6 value subtracted.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    'They made it
                    SoundIs = "make"

                    pxprandom = Dice.Next(1, 3 + 1)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A nice shot from " & shooter & "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the nice shot..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the shot..."
                    End Select
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                Else
                    'He missed!
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If


            ' Rolls 81-82: the ball goes out of bounds for a turnover. This is settled here
            ' without FCSB, and the ball handler loses it.
            Case 81 To 82
                ' The whistle plays and the text is set before any stat changes. No shooter or
                ' defender is picked.
                SoundIs = "whistle"
                play_sound()
                ' Dice.Next(1, 9) gives 1..8, so the 0 and 9 ends of the ranges below are never
                ' drawn and each text has a 2 in 8 chance.
                pxprandom = Dice.Next(1, 8 + 1)
                Select Case pxprandom
                    Case 0 To 1
                        pxp.Text = ballhandler & " steps on the line! Out of bounds! That's a turnover!"
                    Case 2 To 3
                        pxp.Text = ballhandler & " tries to slow it down, but throws the ball away! Out of bounds! That's a turnover!"
                    Case 4 To 5
                        pxp.Text = ballhandler & " loses his handle on the ball... Out of bounds! That's a turnover!"
                    Case 6 To 7
                        pxp.Text = ballhandler & " tries to slow it down, but loses the ball out of bounds! That's a turnover!"
                    Case 8 To 9
                        pxp.Text = ballhandler & " lobs the ball up, but it's over everyone! Out of bounds! That's a turnover!"
                End Select
                ' pxp is refreshed here, and no later line in this Case sets it again.
                pxp.Refresh()
                ' Both substitution buttons are shown on a turnover. The dunk Cases never show
                ' them.
                vsubnow.Visible = True
                hsubnow.Visible = True

                ' The turnover is credited to the ballhandler's row. shooter is only a loop flag
                ' here and is cleared right after.
                If vballboard.Visible = True Then
                    xx = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(1, xx).Value = ballhandler Then
                            ' vTO is the running total and column 8 of the grid shows it. The grid
                            ' is refreshed at once.
                            vTO(xx) = vTO(xx) + 1
                            Visitorstats(8, xx).Value = vTO(xx)
                            Visitorstats.Refresh()
                            ' "turnover" is only a non-empty marker that ends the loop. It is
                            ' cleared right after the loop.
                            shooter = "turnover"
                        Else
                            xx = xx + 1
                        End If
                    End While

                    xx = 0
                    shooter = ""
                    ' Possession swaps right away, before the clock is run.
                    vballboard.Visible = False
                    ' The swap follows the ball board that chose this branch, so the team that
                    ' lost the ball gives it up.
                    hballboard.Visible = True
                Else
                    xx = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(1, xx).Value = ballhandler Then
                            ' Home mirror: hTO and column 8 of Homestats.
                            hTO(xx) = hTO(xx) + 1
                            Homestats(8, xx).Value = hTO(xx)
                            Homestats.Refresh()
                            shooter = "turnover"
                        Else
                            xx = xx + 1
                        End If
                    End While

                    xx = 0
                    shooter = ""
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If

                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        ' A turnover burns all but 6 seconds instead of 2. Example: time 24 adds
                        ' 18 s to each active player and leaves 6.
                        vseconds(xx) = vseconds(xx) + time - 6
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 6
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next

                time = 6

                ' Here clockadjust runs after the ball boards have swapped, while the dunk Cases
                ' call it before the swap.
                clockadjust()


                ' ballhandler is cleared only after the turnover was credited to it above.
                ballhandler = ""

                ' The reset list is the same as in the dunk Cases, so no shot flag is left set
                ' after a turnover.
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

            ' Rolls 83-86: steal via FCSB with 6 seconds left instead of 2.
            Case 83 To 86
                ' Example: time 20 adds 14 seconds to each active row and leaves 6.
                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 6
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 6
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 6
                clockadjust()
                ' Same "steal" id as Case = -1, but this path leaves 6 seconds where that one
                ' leaves 2.
                FCSBid = "steal"
                FCSB()

            ' Rolls 87-89: a shooting foul. shooting_foul is raised before FCSB runs.
            Case 87 To 89
                ' A shooting foul gets the standard 2-second hold.
                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()
                ' "foul" is shared with Case 100 To 111. shooting_foul is raised only here and for
                ' 100-101.
                FCSBid = "foul"
                shooting_foul = True
                FCSB()

            ' Rolls 90-92: foul under the "fouli" id, without raising shooting_foul.
            Case 90 To 92
                ' Rolls 90-92 keep the 2-second hold.
                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()
                ' "fouli" differs from "foul". shooting_foul is neither raised nor cleared here,
                ' so it keeps any earlier True.
                FCSBid = "fouli"
                FCSB()


            ' Rolls 93-95: block under the same id as the other block Cases.
            Case 93 To 95
                ' At level 0 and below these rolls arrive unchanged. From level 1 up, part of them
                ' become 69 first.
                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()
                FCSBid = "blocki"
                FCSB()

            ' Rolls 96-98: steal under the "steali" id, not "steal".
            Case 96 To 98
                ' Rolls 96-98 also trigger the reroll test. Only rolls that survived it, or were
                ' rerolled back into 96-98, reach this Case.
                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()
                ' "steali" is a different id from the "steal" used by Case = -1 and 83-86.
                FCSBid = "steali"
                FCSB()

            ' Roll 99: charge.
            Case 99
                ' A charge gets the 2-second hold like the other hand-offs.
                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()
                FCSBid = "charge"
                FCSB()
                ' The substitution buttons are shown after FCSB returns. The turnover Case shows
                ' them before the clock is run.
                vsubnow.Visible = True
                hsubnow.Visible = True

            ' 100 is reachable from a normal roll; 101-110 only from the reroll above. 111 never
            ' occurs, since the reroll tops out at 110.
            Case 100 To 111

                ' Only 100 and 101 are shooting fouls; 102-110 go to FCSB as plain fouls.
                ' shooting_foul is only ever set to True here, never cleared.
                If Diceroll < 102 Then
                    ' Example: a reroll of 101 sets shooting_foul, while 105 leaves it at whatever
                    ' it held before the call.
                    shooting_foul = True
                End If

                ' Foul rolls from 100 up get the same 2-second hold as 87-92.
                For xx = 0 To 11 Step 1
                    If Visitorteam(3, xx).Value <> "" Then
                        vseconds(xx) = vseconds(xx) + time - 2
                        vminutes(xx) = Math.Ceiling(vseconds(xx) / 60)
                        Visitorstats(0, xx).Value = vminutes(xx)
                    End If
                    If Hometeam(3, xx).Value <> "" Then
                        hseconds(xx) = hseconds(xx) + time - 2
                        hminutes(xx) = Math.Ceiling(hseconds(xx) / 60)
                        Homestats(0, xx).Value = hminutes(xx)
                    End If
                Next
                time = 2
                clockadjust()
                ' 100-110 all reach FCSB under "foul", the same id as Case 87 To 89.
                FCSBid = "foul"
                FCSB()

        End Select

    End Sub


End Class
