Imports System.Math
Partial Public Class Gamecenter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resolves one hurried final possession for whichever team has the ball. Diceroll arrives
    ''' already rolled and Diceroll2 is the shot roll. The roll is first possibly rerolled, then
    ''' bent by team level, and finally mapped to an outcome. Which ballboard is visible tells the
    ''' team: vballboard visible means the visitors have the ball and the home team defends, and the
    ''' reverse. Every branch advances the clock through clockadjust() after crediting playing
    ''' seconds. The outcomes end in one of three ways. Jumpers and threes set result flags and
    ''' exit. Dunks and layups book everything and flip possession here. The remaining outcomes hand
    ''' off to FCSB() with an FCSBid.
    ''' </summary>
    Public Sub playcall_fastvariant()
        ' Temp is the row cursor shared by the shooter, defender and turnover searches in the
        ' outcome table. Each search sets it back to 0 before it scans, and most cases zero it
        ' again afterwards, so its value here matters only as a starting point.
        Dim Temp As Integer = 0
        ' Every search below clears its own target again before looping. These two lines therefore
        ' matter for the paths that search for nobody, where a name left by the previous
        ' possession would otherwise still be set while they run.
        shooter = ""
        defender = ""
        ' This first block picks no players. It only leaves a new Diceroll and levelshotmodifier
        ' behind. Nothing between here and the outcome table touches the boards, so each case
        ' there reads the same side from vballboard.Visible again.
        If vballboard.Visible = True Then
            ' bhavg feeds nothing but the reroll test below. Because it is local, it starts at 0
            ' on every call.
            Dim bhavg As Decimal = 0
            Dim x As Integer = 0
            ' temp2 starts as "" and Do Until tests before the first pass. An empty ballhandler
            ' therefore ends the search at once, bhavg stays 0, and no reroll can happen whatever
            ' the roll.
            Dim temp2 As String = ""
            ' Finds the ballhandler's row by name in column 1 so that bhavg ends on that row. The
            ' loop has no row limit, so ballhandler must be a name on the visiting roster or the
            ' index runs past the last grid row.
            Do Until temp2 = ballhandler
                ' Names come from column 1, the column every later name lookup in this method also
                ' reads. ballhandler must match the cell text exactly for the loop to stop.
                temp2 = Visitorteam(1, x).Value
                ' Read before the name test, so on the final pass this holds the matched row's
                ' column-8 value. That matched value is what the reroll test uses.
                bhavg = vhistory(8, x).Value
                If temp2 <> ballhandler Then
                    x = x + 1
                End If
            Loop
            ' The reroll set is 52-53, 60-80, 84-86 and 96-98. From the table below, those are the
            ' steal, "steali" and out-of-bounds turnover outcomes. The charge rolls 54-59 are not
            ' in it. A ballhandler with a history value above 6 gets a 5-in-10 chance of one fresh
            ' roll. Above 4 the chance is 3-in-10. At 4 or below there is no reroll. For example,
            ' with bhavg 7 and roll 65, an assistfailsuccess of 1-5 replaces 65 with a new value
            ' from 1 to 110.
            If (Diceroll > 51 And Diceroll < 54) Or (Diceroll > 59 And Diceroll < 81) Or (Diceroll > 83 And Diceroll < 87) Or (Diceroll > 95 And Diceroll < 99) Then
                ' One draw of 1 to 10 serves both thresholds below. It is taken for every roll in
                ' the reroll set, even when bhavg is 4 or less and neither threshold is checked.
                Dim assistfailsuccess As Integer = Dice.Next(1, 11)
                If bhavg > 6 Then
                    If assistfailsuccess <= 5 Then
                        ' Dice.Next(1, 111) returns 1 to 110. A reroll can therefore reach
                        ' 101-110, which lands in the foul branch without shooting_foul. It can
                        ' also land back in a steal or turnover range. Only one reroll is ever
                        ' taken.
                        Diceroll = Dice.Next(1, 111)
                    End If
                ElseIf bhavg > 4 Then
                    ' bhavg is Decimal and both tests are strict, so 6.0 lands in this middle
                    ' band, as do 4.5 and 5.9. A value of exactly 4 gets no chance at all.
                    If assistfailsuccess <= 3 Then
                        ' The new roll replaces Diceroll outright and is not compared with the old
                        ' one. It can land on another turnover, for example 66 ("steal") becoming
                        ' 96 ("steali").
                        Diceroll = Dice.Next(1, 111)
                    End If
                End If
            End If
            ' One levelshot is drawn per possession and shared by every conversion below. It runs
            ' from 1 to 100, so the "0 To" and "To 101" ends of the bands never match anything
            ' extra.
            Dim levelshot As Integer = Dice.Next(1, 101)
            ' Team level shifts the shot odds through levelshotmodifier and can rewrite Diceroll.
            ' The reroll above runs first, so a rerolled value is still subject to these
            ' conversions. Levels outside -20 to 30 match no Case, which leaves levelshotmodifier
            ' at whatever it held before this call and converts nothing.
            Select Case vlevel
                ' Both ends of each band are inclusive, so -3 and -20 alike take this strongest
                ' penalty.
                Case -20 To -3
                    ' levelshotmodifier is read by both make tests further down, the two-point one
                    ' and the three-point one. Example: twopercentage 45 and Dpercentage 5 give 45
                    ' - 30 - 5 = 10, so only a Diceroll2 of 10 or less scores.
                    levelshotmodifier = -30
                    ' For low levels a three-point roll becomes a two-point jumper, chosen by
                    ' levelshot decile. Each target value picks both shooter slot and defender
                    ' matchup. 2 gives PG on PG and 5 gives PG on SG. 8 gives SG on SG and 11
                    ' gives SG on PG. 14 gives SF on SF and 17 gives SF on PF. 20 gives PF on PF
                    ' and 23 gives PF on C. 26 gives C on C and 29 gives C on SF. Because this is
                    ' an If/ElseIf chain, a converted roll is not tested again by the branches
                    ' that follow.
                    If Diceroll >= 31 And Diceroll <= 34 Then
                        ' Each band holds ten levelshot values, so the ten target jumpers are
                        ' equally likely. Example: levelshot 57 gives 17. The outcome table plays
                        ' that as the SF slot shooting against the defending PF, under the
                        ' two-point make test instead of the three-point one.
                        Select Case levelshot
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
                        ' Below level -1 every automatic inside basket roll (35, 38, 42, 45, 48,
                        ' 51) becomes the out-of-bounds turnover at 79. The values 39 and 51 are
                        ' listed separately in the table above. Only 38 and 51 are caught here, so
                        ' 39 still scores.
                        Diceroll = 79
                    ElseIf Diceroll >= 1 And Diceroll <= 30 Then
                        ' At level -3 and below a two-point shot roll can become a turnover
                        ' instead. Levelshot 1-20 gives 76 (out of bounds), 21-40 gives 85
                        ' ("steal"), 41-60 gives 94 ("block"). On 61-100 the jumper stands, which
                        ' is a 40% chance.
                        Select Case levelshot
                            Case 0 To 20
                                ' Of the three targets, only 76 is settled inside this method, in
                                ' the inline 76-80 branch. 85 goes to FCSB() as "steal" with 3
                                ' seconds left, and 94 goes as "block" with 2.
                                Diceroll = 76
                            Case 21 To 40
                                Diceroll = 85
                            Case 41 To 60
                                Diceroll = 94
                            ' Empty on purpose: Diceroll is left unchanged for these levelshot
                            ' values.
                            Case 61 To 101
                        End Select
                    End If
                ' Level -2 converts threes and inside baskets like the levels below it. Two-point
                ' jumper rolls are left as they are.
                Case -2
                    ' Example at level -2: twopercentage 45 and Dpercentage 5 give 45 - 20 - 5 =
                    ' 20, so a Diceroll2 of 20 or less scores.
                    levelshotmodifier = -20
                    ' This decile table repeats the one in the -20 to -3 band and the three in the
                    ' home table. A change to one mapping has to be made in all six places to keep
                    ' levels and sides in step.
                    If Diceroll >= 31 And Diceroll <= 34 Then
                        Select Case levelshot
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
                        ' 79 sits inside 76-80. The lost basket therefore becomes the inline
                        ' turnover that charges the ballhandler and hands the ball over with 3
                        ' seconds left.
                        Diceroll = 79
                    End If
                ' Level -1 only turns threes into jumpers, and its make odds are 10 lower.
                Case -1
                    ' Example at level -1: twopercentage 45 and Dpercentage 5 give 45 - 10 - 5 =
                    ' 30.
                    levelshotmodifier = -10
                    ' At level -1 only three-point rolls move. Inside baskets still score
                    ' automatically, which is what separates this level from -2.
                    If Diceroll >= 31 And Diceroll <= 34 Then
                        Select Case levelshot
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
                ' Level 0 is neutral: no conversion and no shift in the make threshold.
                Case 0
                    ' Assigned even though it adds nothing, because levelshotmodifier outlives the
                    ' call. Without this line, the modifier from an earlier possession at another
                    ' level would still shift this possession's make test.
                    levelshotmodifier = 0
                ' Level 1 adds nothing to the make threshold. Instead, on levelshot 50 or below,
                ' it turns a block, steal or turnover roll into 51, the automatic basket by the
                ' team's top column-2 player.
                Case 1
                    ' Level 1 gets no threshold bonus. Its only help is the rescue of bad rolls
                    ' below.
                    levelshotmodifier = 0
                    ' The qualifying rolls are 36-37, 40-41, 43-44, 46-47, 49-50, 52-53, 60-80,
                    ' 84-86 and 93-98. When the hdefense combo has index 1 selected, the
                    ' repeated-digit rolls 11, 22 ... 99 and also 100 qualify as well.
                    If (Diceroll >= 60 And Diceroll <= 80) Or (Diceroll >= 49 And Diceroll <= 50) Or (Diceroll >= 52 And Diceroll <= 53) Or (Diceroll >= 46 And Diceroll <= 47) Or (Diceroll >= 43 And Diceroll <= 44) Or (Diceroll >= 36 And Diceroll <= 37) Or (Diceroll >= 40 And Diceroll <= 41) Or (Diceroll >= 84 And Diceroll <= 86) Or (Diceroll >= 93 And Diceroll <= 98) Or (hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        ' Example: a roll of 65, a "steal", becomes 51 on levelshot 42 and stays a
                        ' steal on 58. The reroll has already run, so a 65 that was rerolled into
                        ' 70 is checked here as 70.
                        If levelshot <= 50 Then
                            Diceroll = 51
                        End If
                    End If
                ' Level 2 raises the make threshold by 10. A qualifying roll becomes 51 on
                ' levelshot 75 or below. Two-point jumper rolls can also become inside baskets.
                Case 2
                    ' Example at level 2: twopercentage 45 and Dpercentage 5 give 45 + 10 - 5 =
                    ' 50.
                    levelshotmodifier = 10
                    ' Outside this set, unless the hdefense test adds 55, 88, 99 or 100, are the
                    ' charge rolls 54-59, the fouls 81-83 and 87-92, 99-100 and a rerolled
                    ' 101-110. With hdefense index 1, a roll of 11 matches here first, so
                    ' levelshot 60 turns it into 51. Without that index it falls to the 7-12
                    ' branch, where it needs levelshot 50 or less to become 48.
                    If (Diceroll >= 60 And Diceroll <= 80) Or (Diceroll >= 49 And Diceroll <= 50) Or (Diceroll >= 52 And Diceroll <= 53) Or (Diceroll >= 46 And Diceroll <= 47) Or (Diceroll >= 43 And Diceroll <= 44) Or (Diceroll >= 36 And Diceroll <= 37) Or (Diceroll >= 40 And Diceroll <= 41) Or (Diceroll >= 84 And Diceroll <= 86) Or (Diceroll >= 93 And Diceroll <= 98) Or (hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        If levelshot <= 75 Then
                            Diceroll = 51
                        End If
                    ElseIf (Diceroll >= 1 And Diceroll <= 6) Then
                        ' A jumper becomes the inside basket for the same slot on levelshot 50 or
                        ' below. The slot is kept: PG 1-6 becomes the layup at 45, SG becomes 48,
                        ' SF becomes 39, PF becomes 42, C becomes 35. A roll turned into 51 above
                        ' is not reconsidered here.
                        If levelshot <= 50 Then
                            ' Every target keeps the shooter's slot but skips the make test, since
                            ' 35, 39, 42, 45 and 48 all score without one. Example: roll 4 on
                            ' levelshot 30 becomes 45, a PG layup. On levelshot 70 the PG still
                            ' takes the jumper against Diceroll2.
                            Diceroll = 45
                        End If
                    ElseIf (Diceroll >= 7 And Diceroll <= 12) Then
                        If levelshot <= 50 Then
                            ' As a jumper, roll 9 would have faced the defending SG. As 48 it
                            ' becomes the SG dunk, which picks no defender at all and so ignores
                            ' Dpercentage.
                            Diceroll = 48
                        End If
                    ElseIf (Diceroll >= 13 And Diceroll <= 18) Then
                        If levelshot <= 50 Then
                            ' SF jumpers map to 39, the upper value of the 38-39 SF dunk case.
                            Diceroll = 39
                        End If
                    ElseIf (Diceroll >= 19 And Diceroll <= 24) Then
                        If levelshot <= 50 Then
                            ' PF jumpers map to 42, the PF dunk, and keep the PF as the named
                            ' scorer.
                            Diceroll = 42
                        End If
                    ElseIf Diceroll >= 25 And Diceroll <= 30 Then
                        If levelshot <= 50 Then
                            ' The chain ends at 30, so three-point rolls stay threes at level 2.
                            ' The exception is 33 when it meets the hdefense test in the first
                            ' branch.
                            Diceroll = 35
                        End If
                    End If
                ' Levels 3 to 30 raise the make threshold by 20 and apply every conversion on
                ' levelshot 90 or below, a 90% chance.
                Case 3 To 30
                    ' Example at levels 3 to 30: twopercentage 45 and Dpercentage 5 give 45 + 20 -
                    ' 5 = 60. For a three, threepercentge 38 with press3modifer 0 gives 38 + 20 +
                    ' 0 + 10 = 68.
                    levelshotmodifier = 20
                    ' Same qualifying roll set as levels 1 and 2. Only the levelshot cutoff
                    ' differs.
                    If (Diceroll >= 60 And Diceroll <= 80) Or (Diceroll >= 49 And Diceroll <= 50) Or (Diceroll >= 52 And Diceroll <= 53) Or (Diceroll >= 46 And Diceroll <= 47) Or (Diceroll >= 43 And Diceroll <= 44) Or (Diceroll >= 36 And Diceroll <= 37) Or (Diceroll >= 40 And Diceroll <= 41) Or (Diceroll >= 84 And Diceroll <= 86) Or (Diceroll >= 93 And Diceroll <= 98) Or (hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        ' Example: a roll of 94, a "block", becomes 51 unless levelshot is 91 or
                        ' more. A rolled 12 without the hdefense test becomes 48 on the same odds
                        ' in the branch below.
                        If levelshot <= 90 Then
                            Diceroll = 51
                        End If
                    ElseIf (Diceroll >= 1 And Diceroll <= 6) Then
                        If levelshot <= 90 Then
                            ' Every branch tests the same levelshot drawn once above, and only one
                            ' branch of the chain can run. The chance is therefore one draw per
                            ' possession, not one per branch.
                            Diceroll = 45
                        End If
                    ElseIf (Diceroll >= 7 And Diceroll <= 12) Then
                        If levelshot <= 90 Then
                            Diceroll = 48
                        End If
                    ElseIf (Diceroll >= 13 And Diceroll <= 18) Then
                        If levelshot <= 90 Then
                            Diceroll = 39
                        End If
                    ElseIf (Diceroll >= 19 And Diceroll <= 24) Then
                        If levelshot <= 90 Then
                            Diceroll = 42
                        End If
                    ElseIf Diceroll >= 25 And Diceroll <= 30 Then
                        If levelshot <= 90 Then
                            Diceroll = 35
                        End If
                    End If
            End Select
        Else
            ' Mirror of the visitor branch for a home possession. It reads Hometeam, hhistory and
            ' hlevel, so both branches must be changed together.
            Dim bhavg As Decimal = 0
            Dim x As Integer = 0
            ' As in the visitor branch, an empty ballhandler skips this search, so a home
            ' possession without a ballhandler never rerolls.
            Dim temp2 As String = ""
            ' Same unbounded name search, so ballhandler must be on the home roster. bhavg ends on
            ' the matched row because it is read before the test.
            Do Until temp2 = ballhandler
                ' Hometeam keeps names in column 1, the same layout as Visitorteam, so the same
                ' exact-match rule applies.
                temp2 = Hometeam(1, x).Value
                ' hhistory is read at the same row x as Hometeam. The history grid has to keep its
                ' rows in roster order for bhavg to belong to the matched player.
                bhavg = hhistory(8, x).Value
                If temp2 <> ballhandler Then
                    x = x + 1
                End If
            Loop
            ' The same reroll set and thresholds apply, driven by the home ballhandler's column-8
            ' value. Example: bhavg 5 and a roll of 97 lead to a reroll when the 1-to-10 draw is 3
            ' or less.
            If (Diceroll > 51 And Diceroll < 54) Or (Diceroll > 59 And Diceroll < 81) Or (Diceroll > 83 And Diceroll < 87) Or (Diceroll > 95 And Diceroll < 99) Then
                Dim assistfailsuccess As Integer = Dice.Next(1, 11)
                If bhavg > 6 Then
                    If assistfailsuccess <= 5 Then
                        Diceroll = Dice.Next(1, 111)
                    End If
                ElseIf bhavg > 4 Then
                    If assistfailsuccess <= 3 Then
                        Diceroll = Dice.Next(1, 111)
                    End If
                End If
            End If

            ' Any reroll draws come before this one, so the number of Dice calls ahead of
            ' levelshot depends on the roll and on bhavg.
            Dim levelshot As Integer = Dice.Next(1, 101)
            ' Home level table, with the same bands, conversions and cutoffs as the visitor table
            ' above.
            Select Case hlevel
                ' These bands match the vlevel bands one for one. A level rule changed for one
                ' side should be changed in the other table as well, or the two sides will play by
                ' different odds.
                Case -20 To -3
                    ' Example for a weak home side: twopercentage 50 and Dpercentage 8 give 50 -
                    ' 30 - 8 = 12.
                    levelshotmodifier = -30
                    ' Low-level home three rolls become two-point jumpers, using the same
                    ' decile-to-slot mapping as the visitor branch.
                    If Diceroll >= 31 And Diceroll <= 34 Then
                        ' Example: levelshot 93 gives 29, the home center shooting against the
                        ' visiting SF.
                        Select Case levelshot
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
                        ' Home inside baskets become the out-of-bounds turnover at 79 for levels
                        ' -2 and below.
                        Diceroll = 79
                    ElseIf Diceroll >= 1 And Diceroll <= 30 Then
                        ' Home jumper rolls at level -3 and below: 20% out of bounds, 20% "steal",
                        ' 20% "block", 40% unchanged.
                        Select Case levelshot
                            Case 0 To 20
                                ' 76 is settled inline as an out-of-bounds turnover charged to the
                                ' home ballhandler. After that the visitors get the ball.
                                Diceroll = 76
                            Case 21 To 40
                                Diceroll = 85
                            Case 41 To 60
                                Diceroll = 94
                            ' This empty case gives the home jumper its 40% chance to stand. An
                            ' unmatched Select Case would leave Diceroll alone in the same way.
                            Case 61 To 101
                        End Select
                    End If
                Case -2
                    ' Example: twopercentage 50 and Dpercentage 8 give 50 - 20 - 8 = 22.
                    levelshotmodifier = -20
                    ' Home level -2 converts threes and inside baskets and leaves two-point
                    ' jumpers as they are, just as the visitor table does.
                    If Diceroll >= 31 And Diceroll <= 34 Then
                        Select Case levelshot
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
                        ' The converted home basket becomes the inline turnover, which is booked
                        ' in hTO against the home ballhandler.
                        Diceroll = 79
                    End If
                Case -1
                    ' Example: twopercentage 50 and Dpercentage 8 give 50 - 10 - 8 = 32.
                    levelshotmodifier = -10
                    ' At home level -1 only three-point rolls move. Every other roll reaches the
                    ' outcome table as rolled.
                    If Diceroll >= 31 And Diceroll <= 34 Then
                        Select Case levelshot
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
                    ' Reset explicitly so that a modifier from an earlier possession does not
                    ' carry into this one.
                    levelshotmodifier = 0
                Case 1
                    ' Home level 1 likewise adds no threshold bonus. Its only effect is the
                    ' conversion to 51 below.
                    levelshotmodifier = 0
                    ' This reads Vdefense, the defence of the visitors.
                    If (Diceroll >= 60 And Diceroll <= 80) Or (Diceroll >= 49 And Diceroll <= 50) Or (Diceroll >= 52 And Diceroll <= 53) Or (Diceroll >= 46 And Diceroll <= 47) Or (Diceroll >= 43 And Diceroll <= 44) Or (Diceroll >= 36 And Diceroll <= 37) Or (Diceroll >= 40 And Diceroll <= 41) Or (Diceroll >= 84 And Diceroll <= 86) Or (Diceroll >= 93 And Diceroll <= 98) Or (Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        ' Example: a home roll of 85, a "steal", becomes 51 on levelshot 30 and
                        ' stays a steal on 80.
                        If levelshot <= 50 Then
                            Diceroll = 51
                        End If
                    End If
                Case 2
                    ' Example: twopercentage 50 and Dpercentage 8 give 50 + 10 - 8 = 52.
                    levelshotmodifier = 10
                    ' This is the same roll set as the visitor level 2 test. Only the combo
                    ' differs, Vdefense here against hdefense there, so each table reads the combo
                    ' named for the side without the ball.
                    If (Diceroll >= 60 And Diceroll <= 80) Or (Diceroll >= 49 And Diceroll <= 50) Or (Diceroll >= 52 And Diceroll <= 53) Or (Diceroll >= 46 And Diceroll <= 47) Or (Diceroll >= 43 And Diceroll <= 44) Or (Diceroll >= 36 And Diceroll <= 37) Or (Diceroll >= 40 And Diceroll <= 41) Or (Diceroll >= 84 And Diceroll <= 86) Or (Diceroll >= 93 And Diceroll <= 98) Or (Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        ' Example: a home roll of 44 becomes 51 on levelshot 75 and stays "blocki"
                        ' on 76.
                        If levelshot <= 75 Then
                            Diceroll = 51
                        End If
                    ElseIf (Diceroll >= 1 And Diceroll <= 6) Then
                        ' Home jumper rolls become the same-slot inside basket on levelshot 50 or
                        ' below.
                        If levelshot <= 50 Then
                            ' Example: a home roll of 2 becomes the PG layup at 45 on levelshot
                            ' 50. On 51 it stays a PG jumper against the visiting PG.
                            Diceroll = 45
                        End If
                    ElseIf (Diceroll >= 7 And Diceroll <= 12) Then
                        If levelshot <= 50 Then
                            Diceroll = 48
                        End If
                    ElseIf (Diceroll >= 13 And Diceroll <= 18) Then
                        If levelshot <= 50 Then
                            ' 39 is an SF dunk, so the converted home SF jumper scores without a
                            ' make test.
                            Diceroll = 39
                        End If
                    ElseIf (Diceroll >= 19 And Diceroll <= 24) Then
                        If levelshot <= 50 Then
                            Diceroll = 42
                        End If
                    ElseIf Diceroll >= 25 And Diceroll <= 30 Then
                        If levelshot <= 50 Then
                            ' The chain ends at 30, so home three-point rolls are untouched at
                            ' level 2 unless 33 meets the Vdefense test above.
                            Diceroll = 35
                        End If
                    End If
                Case 3 To 30
                    ' Example: twopercentage 50 and Dpercentage 8 give 50 + 20 - 8 = 62.
                    levelshotmodifier = 20
                    ' Identical to the home level 2 test except for the cutoff used inside it.
                    If (Diceroll >= 60 And Diceroll <= 80) Or (Diceroll >= 49 And Diceroll <= 50) Or (Diceroll >= 52 And Diceroll <= 53) Or (Diceroll >= 46 And Diceroll <= 47) Or (Diceroll >= 43 And Diceroll <= 44) Or (Diceroll >= 36 And Diceroll <= 37) Or (Diceroll >= 40 And Diceroll <= 41) Or (Diceroll >= 84 And Diceroll <= 86) Or (Diceroll >= 93 And Diceroll <= 98) Or (Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        ' Home levels 3 to 30 convert on levelshot 90 or below.
                        If levelshot <= 90 Then
                            Diceroll = 51
                        End If
                    ElseIf (Diceroll >= 1 And Diceroll <= 6) Then
                        If levelshot <= 90 Then
                            ' Example: a home roll of 6 becomes 45 on any levelshot from 1 to 90.
                            ' A home PG at these levels therefore takes the jumper only one time
                            ' in ten.
                            Diceroll = 45
                        End If
                    ElseIf (Diceroll >= 7 And Diceroll <= 12) Then
                        If levelshot <= 90 Then
                            Diceroll = 48
                        End If
                    ElseIf (Diceroll >= 13 And Diceroll <= 18) Then
                        If levelshot <= 90 Then
                            ' Example: a home roll of 15 on levelshot 88 becomes 39, the SF dunk.
                            ' On 91 it stays an SF jumper against the visiting SF.
                            Diceroll = 39
                        End If
                    ElseIf (Diceroll >= 19 And Diceroll <= 24) Then
                        If levelshot <= 90 Then
                            Diceroll = 42
                        End If
                    ElseIf Diceroll >= 25 And Diceroll <= 30 Then
                        If levelshot <= 90 Then
                            ' After this chain, any roll still in 1-34 reaches the outcome table
                            ' with a make test still ahead of it.
                            Diceroll = 35
                        End If
                    End If
            End Select
        End If

        ' Outcome table for the final Diceroll. 1-30 is a two-point shot by slot, six values per
        ' slot: 1-6 PG, 7-12 SG, 13-18 SF, 19-24 PF, 25-30 C. 31-34 is an open three by the best
        ' three-point shooter. 35, 38-39, 42, 45, 48 and 51 are automatic inside baskets. 36-37,
        ' 40-41, 43-44 and 49-50 go to FCSB as "blocki". 52-53, 68-71 and 96-98 go as "steali".
        ' 54-59 is "charge". 60-67, 72-75 and 84-86 are "steal". 76-80 is an out-of-bounds
        ' turnover handled inline. 81-83 and 99-110 are "foul", 87-89 is a shooting "foul", 90-92
        ' is "fouli" and 93-95 is "block". Because the cases cover 1-111 without gaps, any roll in
        ' that range reaches exactly one branch.
        Select Case Diceroll
            ' Two-point shot by the point guard slot. Rolls 1-3 draw the defending PG and rolls
            ' 4-6 the defending SG.
            Case 1 To 6
                ' The shooter is searched in the grid of the side with the ball and the defender
                ' in the other grid. The home branch below swaps the grids, histories and stats
                ' but keeps the same steps in the same order.
                If vballboard.Visible = True Then
                    Temp = 0
                    shooter = ""
                    ' The loop runs until a row with lineup slot "PG" (column 3) is found. There
                    ' is no row limit, so the team must have someone in that slot or the index
                    ' runs past the grid.
                    Do Until shooter <> ""
                        ' The first row whose slot reads "PG" takes the shot. With two rows in
                        ' that slot, the upper one always shoots.
                        If Visitorteam(3, Temp).Value = "PG" Then
                            shooter = Visitorteam(1, Temp).Value
                            ' Base two-point percentage comes from history column 0 of the
                            ' shooter's row.
                            twopercentage = CInt(vhistory(0, Temp).Value)
                            ' Column 0 holds the player's own position. A forward or center
                            ' playing PG shoots a flat 20 instead of the base value.
                            If Visitorteam(0, Temp).Value = "F" Or Visitorteam(0, Temp).Value = "C" Then
                                ' The cap replaces the base before the fatigue step. A forward at
                                ' PG who also has red minutes therefore shoots 10, half of 20.
                                twopercentage = 20
                            End If
                            ' Fatigue and hot-hand adjustment. A red minutes cell or an aqua
                            ' points cell halves the chance. Otherwise, points above the column-2
                            ' value take 10 off. For example, a base of 48 with 14 points against
                            ' a column-2 value of 12 gives 38. At 24 points the cell has turned
                            ' aqua, so 48 becomes 24.
                            If Visitorstats(0, Temp).Style.ForeColor = Color.Red Or Visitorstats(10, Temp).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, Temp).Value) > CInt(Visitorteam(2, Temp).Value) Then
                                ' Because of the ElseIf, only one penalty applies. A tired player
                                ' over the column-2 value is halved, not halved and then cut by
                                ' 10.
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            ' Temp moves only on a mismatch, so the loop ends with it on the
                            ' shooter's row. The defender search then starts again from 0.
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                    defender = ""
                    Do Until defender <> ""
                        ' The defender is matched on the other team: same slot for the lower half
                        ' of the roll range and the neighbouring slot for the upper half.
                        ' Dpercentage is that defender's history column 6, and it is subtracted
                        ' from the make threshold.
                        If (Hometeam(3, Temp).Value = "PG" And Diceroll <= 3) Or (Hometeam(3, Temp).Value = "SG" And Diceroll >= 4) Then
                            ' With a roll of 3, the first home row in the PG slot defends. With 4,
                            ' the PG rows are skipped and the first SG is taken. As with the
                            ' shooter, someone must hold that slot or the index runs past the
                            ' grid.
                            defender = Hometeam(1, Temp).Value
                            ' Dpercentage is taken raw from column 6, with no cap or fatigue step,
                            ' unlike the shooter's value. Example: a 6 there lowers a threshold of
                            ' 45 to 39.
                            Dpercentage = hhistory(6, Temp).Value
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                Else
                    ' Home possession: the PG search runs on Hometeam with hhistory and Homestats.
                    ' The defender below comes from Visitorteam with vhistory.
                    Temp = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Hometeam(3, Temp).Value = "PG" Then
                            shooter = Hometeam(1, Temp).Value
                            twopercentage = CInt(hhistory(0, Temp).Value)
                            ' Same out-of-slot rule as for the visitors: a forward or center at PG
                            ' shoots a flat 20 before any fatigue step.
                            If Hometeam(0, Temp).Value = "F" Or Hometeam(0, Temp).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, Temp).Style.ForeColor = Color.Red Or Homestats(10, Temp).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, Temp).Value) > CInt(Hometeam(2, Temp).Value) Then
                                ' Example: a home PG with base 42, 15 points, a column-2 value of
                                ' 14 and no red or Aqua cell shoots 32.
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                    defender = ""
                    Do Until defender <> ""
                        ' Roll 1-3 takes the visiting PG as defender and 4-6 the visiting SG.
                        If (Visitorteam(3, Temp).Value = "PG" And Diceroll <= 3) Or (Visitorteam(3, Temp).Value = "SG" And Diceroll >= 4) Then
                            defender = Visitorteam(1, Temp).Value
                            Dpercentage = vhistory(6, Temp).Value
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                End If
                ' Commentary depends on whether the ballhandler shoots or passes. The names are
                ' compared as text, so the assist wording only appears when the shooter's name
                ' differs from ballhandler.
                If ballhandler = shooter Then
                    ' Dice.Next(1, 4) gives 1 to 3, one per commentary line.
                    pxprandom = Dice.Next(1, 4)
                    ' pxprandom is 1 to 3, so exactly one line is written. pxp only gets this
                    ' setup line. The result wording goes into shotresolutionpxp further down.
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & shooter & " quickly dribbles and fires a jumper over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & shooter & " quickly goes in against " & defender & " and shoots a jumper..."
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & shooter & " quickly drives and shoots over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    ' The passing lines name three players in order: ballhandler, shooter and
                    ' defender.
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " quickly kicks to " & shooter & ", who fires a shot over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " fires a quick pass to " & shooter & ", who shoots a jumper over " & defender & "..."
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " passes to " & shooter & ", who quickly drives and shoots against " & defender & "..."
                    End Select
                End If
                ' Rows 0 to 11 are the whole roster. A non-empty slot in column 3 marks a player
                ' on the floor, and only those players gain seconds.
                Dim mintemp As Integer = 0
                ' One pass covers both grids, so every on-floor player of either side gains the
                ' same seconds. Rows 0 to 11 are read from both grids and both seconds arrays, so
                ' each needs at least 12 rows.
                For mintemp = 0 To 11
                    ' An empty slot cell marks a bench player, whose seconds and minutes cell are
                    ' left as they were.
                    If Visitorteam(3, mintemp).Value <> "" Then
                        ' Each player on the floor gains time - 2 seconds because this play leaves
                        ' 2 seconds on the clock. Minutes are rounded up. For example, with time 7
                        ' and 58 seconds played, the new total is 63 seconds, shown as 2 minutes.
                        vseconds(mintemp) = vseconds(mintemp) + time - 2
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        ' Column 0 is also the cell whose red fore colour the shooter searches
                        ' treat as tiredness. This method writes only its value, never its colour.
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    ' Home players are credited in the same pass, whichever side has the ball.
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 2
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                ' Set before clockadjust() so the clock shows the 2 seconds that remain after the
                ' shot.
                time = 2
                ' The seconds loop has to run before time is overwritten, because it uses the time
                ' from before the shot. Reversing the order would credit nothing, since 2 - 2 is
                ' 0.
                clockadjust()
                ' Make test, where a lower Diceroll2 is better. For example, with twopercentage
                ' 45, levelshotmodifier 10 and Dpercentage 5, any Diceroll2 of 50 or less scores.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    ' SoundIs is set but play_sound() is not called on this path. The automatic
                    ' baskets, by contrast, call it at once.
                    SoundIs = "make"
                    ' pxp keeps the setup text. Only shotresolutionpxp receives the result
                    ' wording.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A nice shot from " & shooter & "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the nice shot..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the shot..."
                    End Select
                    ' A made jumper only sets the result flags and leaves. Unlike the
                    ' inside-basket cases, the score, the box score and the ballboards are not
                    ' touched in this method. possessionflip and clearballhandler ask for the
                    ' switch.
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    ' extratimeremoved is 2 on both the make and the miss, the same 2 seconds left
                    ' on the clock.
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub
                Else
                    ' On a miss only the attempt is flagged. checkrebound() runs before shotresult
                    ' is set, and extratimeremoved takes the last 2 seconds.
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                    Exit Sub
                End If
            ' Two-point shot by the SG slot. Rolls 7-9 draw the defending SG and rolls 10-12 the
            ' defending PG.
            Case 7 To 12
                ' The SG case follows the PG case step for step. Only the slot names, the
                ' out-of-slot rule and the wording differ.
                If vballboard.Visible = True Then
                    Temp = 0
                    shooter = ""
                    ' The loop requires someone in the "SG" slot. Only a center at SG is capped at
                    ' 20; a forward there keeps the base percentage.
                    Do Until shooter <> ""
                        ' The first row whose slot reads "SG" takes the shot, and its row picks
                        ' the history and stats cells used below.
                        If Visitorteam(3, Temp).Value = "SG" Then
                            shooter = Visitorteam(1, Temp).Value
                            twopercentage = CInt(vhistory(0, Temp).Value)
                            If Visitorteam(0, Temp).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, Temp).Style.ForeColor = Color.Red Or Visitorstats(10, Temp).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, Temp).Value) > CInt(Visitorteam(2, Temp).Value) Then
                                ' Example: an SG with base 44, 20 points, a column-2 value of 16
                                ' and no red or Aqua cell shoots 34.
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                    defender = ""
                    Do Until defender <> ""
                        ' The defender switches to PG from roll 10 up.
                        If (Hometeam(3, Temp).Value = "SG" And Diceroll <= 9) Or (Hometeam(3, Temp).Value = "PG" And Diceroll >= 10) Then
                            ' A roll of 10 puts the home PG on the visiting SG. A roll of 8 puts
                            ' the home SG there.
                            defender = Hometeam(1, Temp).Value
                            Dpercentage = hhistory(6, Temp).Value
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                Else
                    ' Home SG search. A center at SG is again the only capped case.
                    Temp = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Hometeam(3, Temp).Value = "SG" Then
                            shooter = Hometeam(1, Temp).Value
                            twopercentage = CInt(hhistory(0, Temp).Value)
                            If Hometeam(0, Temp).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, Temp).Style.ForeColor = Color.Red Or Homestats(10, Temp).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, Temp).Value) > CInt(Hometeam(2, Temp).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                    defender = ""
                    Do Until defender <> ""
                        ' Home SG defender: roll 7-9 takes the visiting SG and 10-12 the visiting
                        ' PG.
                        If (Visitorteam(3, Temp).Value = "SG" And Diceroll <= 9) Or (Visitorteam(3, Temp).Value = "PG" And Diceroll >= 10) Then
                            defender = Visitorteam(1, Temp).Value
                            Dpercentage = vhistory(6, Temp).Value
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                End If
                ' Same shooter-or-passer split as the PG case, with SG wording.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & shooter & " quickly dribbles and shoots over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & shooter & " races in on " & defender & " and fires a shot..."
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & shooter & " flies in and shoots against " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " kicks it out to " & shooter & " for a quick shot over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " quickly passes over to " & shooter & ", who fires an off-balance jumper against " & defender & "..."
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " quickly sends the ball to " & shooter & ", who drives and shoots on " & defender & "..."
                    End Select
                End If
                ' Players on the floor gain time - 2 seconds, and 2 remain.
                Dim mintemp As Integer = 0
                ' Same credit as the PG jumper. Example: time 5 adds 3 seconds to each on-floor
                ' player.
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 2
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 2
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 2
                clockadjust()
                ' Same make test as the PG jumper: two-point chance plus level shift minus
                ' defender.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    ' As in the PG case, the make sound is only stored in SoundIs.
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A nice shot from " & shooter & "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! Well done by " & shooter & "..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the shot..."
                    End Select
                    ' The flags match the PG jumper. This branch books no points itself.
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub
                Else
                    ' A miss flags the attempt and hands over to checkrebound(). possessionflip is
                    ' not set on this path, so any change of possession is left to what follows.
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                    Exit Sub
                End If
            ' Two-point shot by the SF slot. Rolls 13-15 draw the defending SF and rolls 16-18 the
            ' defending PF. An SF has no out-of-position cap.
            Case 13 To 18
                ' With no slot cap here, twopercentage goes straight from history column 0 into
                ' the fatigue step.
                If vballboard.Visible = True Then
                    Temp = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Visitorteam(3, Temp).Value = "SF" Then
                            shooter = Visitorteam(1, Temp).Value
                            twopercentage = CInt(vhistory(0, Temp).Value)
                            ' Example: an SF with base 40 shoots 20 with red minutes. With normal
                            ' minutes and points at or below column 2, the SF shoots 40.
                            If Visitorstats(0, Temp).Style.ForeColor = Color.Red Or Visitorstats(10, Temp).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, Temp).Value) > CInt(Visitorteam(2, Temp).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                    defender = ""
                    Do Until defender <> ""
                        ' The defender switches to PF from roll 16 up.
                        If (Hometeam(3, Temp).Value = "SF" And Diceroll <= 15) Or (Hometeam(3, Temp).Value = "PF" And Diceroll >= 16) Then
                            ' Roll 16 gives the home PF as defender. Roll 15 gives the home SF.
                            defender = Hometeam(1, Temp).Value
                            Dpercentage = hhistory(6, Temp).Value
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                Else
                    ' Home SF search, again with no cap.
                    Temp = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Hometeam(3, Temp).Value = "SF" Then
                            shooter = Hometeam(1, Temp).Value
                            twopercentage = CInt(hhistory(0, Temp).Value)
                            If Homestats(0, Temp).Style.ForeColor = Color.Red Or Homestats(10, Temp).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, Temp).Value) > CInt(Hometeam(2, Temp).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                    defender = ""
                    Do Until defender <> ""
                        ' Home SF defender: 13-15 takes the visiting SF and 16-18 the visiting PF.
                        If (Visitorteam(3, Temp).Value = "SF" And Diceroll <= 15) Or (Visitorteam(3, Temp).Value = "PF" And Diceroll >= 16) Then
                            defender = Visitorteam(1, Temp).Value
                            Dpercentage = vhistory(6, Temp).Value
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                End If
                ' Same shooter-or-passer split, with SF wording.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & shooter & " quickly takes it in and shoots on " & defender & "..."
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & shooter & " quickly goes inside against " & defender & " and puts up a shot..."
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & shooter & " drives and shoots over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " zips it to " & shooter & ", who quickly fires over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " passes to " & shooter & ", who puts up a quick shot against " & defender & "..."
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " sends the ball to " & shooter & ", who quickly turns and shoots against " & defender & "..."
                    End Select
                End If
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 2
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 2
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                ' time is set only after the credit loop has used its old value.
                time = 2
                clockadjust()
                ' Example: SF base 40 at level 0 against a column-6 value of 4 gives 36, so a
                ' Diceroll2 of 36 or less scores.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A nice move by " & shooter & "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " makes the shot..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the bucket..."
                    End Select
                    ' Made SF jumper: same flags as the other jumpers, worth two points.
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub
                Else
                    ' Missed SF jumper: attempt flag first, then checkrebound().
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                    Exit Sub
                End If
            ' Two-point shot by the PF slot. Rolls 19-21 draw the defending PF and rolls 22-24 the
            ' defending C.
            Case 19 To 24
                ' Only a guard in the PF slot is capped. A center playing PF keeps the base value.
                If vballboard.Visible = True Then
                    Temp = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Visitorteam(3, Temp).Value = "PF" Then
                            shooter = Visitorteam(1, Temp).Value
                            twopercentage = CInt(vhistory(0, Temp).Value)
                            ' A guard playing PF shoots a flat 20.
                            If Visitorteam(0, Temp).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, Temp).Style.ForeColor = Color.Red Or Visitorstats(10, Temp).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, Temp).Value) > CInt(Visitorteam(2, Temp).Value) Then
                                ' Example: a PF with base 50, points above the column-2 value and
                                ' no red or Aqua cell shoots 40.
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                    defender = ""
                    Do Until defender <> ""
                        ' The defender switches to C from roll 22 up.
                        If (Hometeam(3, Temp).Value = "PF" And Diceroll <= 21) Or (Hometeam(3, Temp).Value = "C" And Diceroll >= 22) Then
                            ' Roll 22 gives the home C as defender. Roll 21 gives the home PF.
                            defender = Hometeam(1, Temp).Value
                            Dpercentage = hhistory(6, Temp).Value
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                Else
                    ' Home PF search. A guard in the home PF slot is capped the same way.
                    Temp = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Hometeam(3, Temp).Value = "PF" Then
                            shooter = Hometeam(1, Temp).Value
                            twopercentage = CInt(hhistory(0, Temp).Value)
                            If Hometeam(0, Temp).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, Temp).Style.ForeColor = Color.Red Or Homestats(10, Temp).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, Temp).Value) > CInt(Hometeam(2, Temp).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                    defender = ""
                    Do Until defender <> ""
                        ' Home PF defender: 19-21 takes the visiting PF and 22-24 the visiting C.
                        If (Visitorteam(3, Temp).Value = "PF" And Diceroll <= 21) Or (Visitorteam(3, Temp).Value = "C" And Diceroll >= 22) Then
                            defender = Visitorteam(1, Temp).Value
                            Dpercentage = vhistory(6, Temp).Value
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                End If
                ' Same shooter-or-passer split, with PF wording.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & shooter & " quickly drives in and fires a shot against " & defender & "..."
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & shooter & " wastes no time, quickly going inside hard and shooting on " & defender & "..."
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & shooter & " drives in, quickly pulls up, and shoots over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " quickly throws it in to " & shooter & ", who fires a jumper over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " quickly dishes inside to " & shooter & ", who puts up a tough shot against " & defender & "..."
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " sends the ball inside to " & shooter & ", who quickly drives and shoots against " & defender & "..."
                    End Select
                End If
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 2
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 2
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 2
                clockadjust()
                ' Example: PF base 50 at level 2 against a column-6 value of 6 gives 54.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A great effort from " & shooter & "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the tough basket..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the nice shot..."
                    End Select
                    ' Made PF jumper: same flag set as the other two-point makes.
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub
                Else
                    ' Missed PF jumper: attempt only, then the rebound check.
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                    Exit Sub
                End If
            ' Two-point shot by the C slot. Rolls 25-27 draw the defending C and rolls 28-30 the
            ' defending SF.
            Case 25 To 30
                ' Only a guard at C is capped. A forward at C keeps the base value.
                If vballboard.Visible = True Then
                    Temp = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Visitorteam(3, Temp).Value = "C" Then
                            shooter = Visitorteam(1, Temp).Value
                            twopercentage = CInt(vhistory(0, Temp).Value)
                            ' A guard playing center shoots a flat 20.
                            If Visitorteam(0, Temp).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, Temp).Style.ForeColor = Color.Red Or Visitorstats(10, Temp).Style.ForeColor = Color.Aqua Then
                                ' Example: a C with base 52 and red minutes shoots 26.
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, Temp).Value) > CInt(Visitorteam(2, Temp).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                    defender = ""
                    Do Until defender <> ""
                        ' The defender switches to SF from roll 28 up.
                        If (Hometeam(3, Temp).Value = "C" And Diceroll <= 27) Or (Hometeam(3, Temp).Value = "SF" And Diceroll >= 28) Then
                            ' Roll 28 gives the home SF as defender. Roll 27 gives the home C.
                            defender = Hometeam(1, Temp).Value
                            Dpercentage = hhistory(6, Temp).Value
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                Else
                    ' Home C search, with the same guard cap.
                    Temp = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Hometeam(3, Temp).Value = "C" Then
                            shooter = Hometeam(1, Temp).Value
                            twopercentage = CInt(hhistory(0, Temp).Value)
                            If Hometeam(0, Temp).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, Temp).Style.ForeColor = Color.Red Or Homestats(10, Temp).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, Temp).Value) > CInt(Hometeam(2, Temp).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                    defender = ""
                    Do Until defender <> ""
                        ' Home C defender: 25-27 takes the visiting C and 28-30 the visiting SF.
                        If (Visitorteam(3, Temp).Value = "C" And Diceroll <= 27) Or (Visitorteam(3, Temp).Value = "SF" And Diceroll >= 28) Then
                            defender = Visitorteam(1, Temp).Value
                            Dpercentage = vhistory(6, Temp).Value
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                End If
                ' Same shooter-or-passer split, with C wording.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & shooter & " rumbles in and fires a quick jumper over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & shooter & " quickly forces the ball in against " & defender & " and puts up a shot..."
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & shooter & " drives hard and shoots off-balance over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " fires a pass to " & shooter & ", who puts up a quick shot over " & defender & "..."
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " passes down inside to " & shooter & ", who quickly drives against " & defender & " and shoots..."
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " quickly sends the ball deep to " & shooter & ", who drives on " & defender & " and puts up a shot..."
                    End Select
                End If
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 2
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 2
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 2
                clockadjust()
                ' Example: C base 52 at level -1 against a column-6 value of 7 gives 35.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! " & shooter & " worked hard on that one..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the nice strong shot..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the tough shot..."
                    End Select
                    ' Made C jumper: same flag set.
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    clearballhandler = True
                    Exit Sub
                Else
                    ' Missed C jumper: attempt only, then the rebound check.
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                    Exit Sub
                End If
            ' Open three by the best three-point shooter on the floor. No defender is chosen, so
            ' defender stays empty in the commentary and in the make test.
            Case 31 To 34
                ' The running best starts at 0, so a player needs a column-1 value above 0 to be
                ' picked. If nobody qualifies, shooter stays empty and threepercentge keeps its
                ' earlier value.
                Dim BestThreepercentage As Decimal = 0
                ' The running best is cleared before the scan, so a value from an earlier call
                ' plays no part.
                BestThreepercentage = 0
                ' Only the side with the ball is scanned. The other side's grid is not read in
                ' this case.
                If vballboard.Visible = True Then
                    Temp = 0
                    shooter = ""
                    ' All 12 rows are scanned. The strict ">" keeps the earliest row on a tie.
                    Do Until Temp = 12
                        ' The raw column-1 value is compared, but the running best is stored after
                        ' the penalties. For example, if row 0 has 40 but is halved to 20, a later
                        ' row with a raw 30 beats it and becomes the shooter.
                        If Visitorteam(3, Temp).Value <> "" And CDec(vhistory(1, Temp).Value) > BestThreepercentage Then
                            shooter = Visitorteam(1, Temp).Value
                            ' threepercentge is overwritten on each row that wins the comparison.
                            ' After the scan it holds the adjusted value of the last winner, which
                            ' is both the named shooter and the value the make test uses.
                            threepercentge = CInt(vhistory(1, Temp).Value)
                            ' Out-of-slot caps for threes: a forward at PG, a center at PG or SG,
                            ' or a guard at PF or C shoots 20.
                            If (Visitorteam(0, Temp).Value = "F" And Visitorteam(3, Temp).Value = "PG") Or (Visitorteam(0, Temp).Value = "C" And (Visitorteam(3, Temp).Value = "PG" Or Visitorteam(3, Temp).Value = "SG")) Or (Visitorteam(0, Temp).Value = "G" And (Visitorteam(3, Temp).Value = "PF" Or Visitorteam(3, Temp).Value = "C")) Then
                                ' Example: a guard in the C slot with 40 in column 1 is compared
                                ' as 40 but shoots 20, or 10 if also tired.
                                threepercentge = 20
                            End If
                            If Visitorstats(0, Temp).Style.ForeColor = Color.Red Or Visitorstats(10, Temp).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, Temp).Value) > CInt(Visitorteam(2, Temp).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            ' Example with raw values 35, 30 and 40 in row order and no penalties:
                            ' 35 wins, 30 loses, then 40 wins, so the third player shoots.
                            BestThreepercentage = threepercentge
                        End If
                        ' Temp moves on every pass, unlike the slot searches, so this loop stops
                        ' after 12 rows even when nobody qualifies.
                        Temp = Temp + 1
                    Loop
                    ' Temp and BestThreepercentage are reset so later code starts from zero.
                    Temp = 0
                    BestThreepercentage = 0
                Else
                    ' Home scan, with the same caps, penalties and tie rule.
                    Temp = 0
                    shooter = ""

                    Do Until Temp = 12
                        ' Only rows with a non-empty slot take part, so a bench player with a
                        ' higher column-1 value is passed over.
                        If Hometeam(3, Temp).Value <> "" And CDec(hhistory(1, Temp).Value) > BestThreepercentage Then
                            shooter = Hometeam(1, Temp).Value
                            threepercentge = CInt(hhistory(1, Temp).Value)
                            If (Hometeam(0, Temp).Value = "F" And Hometeam(3, Temp).Value = "PG") Or (Hometeam(0, Temp).Value = "C" And (Hometeam(3, Temp).Value = "PG" Or Hometeam(3, Temp).Value = "SG")) Or (Hometeam(0, Temp).Value = "G" And (Hometeam(3, Temp).Value = "PF" Or Hometeam(3, Temp).Value = "C")) Then
                                threepercentge = 20
                            End If
                            If Homestats(0, Temp).Style.ForeColor = Color.Red Or Homestats(10, Temp).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, Temp).Value) > CInt(Hometeam(2, Temp).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            BestThreepercentage = threepercentge
                        End If
                        Temp = Temp + 1
                    Loop
                    Temp = 0
                    BestThreepercentage = 0
                End If
                ' The ballhandler is named as passer only when the shooter found above is someone
                ' else.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & shooter & " quickly dribbles, then fires a wide-open three-pointer..."
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & shooter & " races the ball into space and jacks up an open three..."
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & shooter & " quickly finds space and puts up a three ball..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " quickly dishes out to " & shooter & ", who shoots an open three..."
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " quickly passes to " & shooter & ", who's wide open for three..."
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " moves the ball quickly to " & shooter & ", who forces up an uncontested three..."
                    End Select
                End If
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 2
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 2
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                ' Both seconds loops above have already used the old time. 2 seconds remain for
                ' the clock.
                time = 2
                clockadjust()
                ' The three-point threshold adds press3modifer and a flat 10 and subtracts no
                ' defender. For example, 38 + 0 + 0 + 10 means any Diceroll2 of 48 or less scores.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer + 10 Then
                    ' As with the jumpers, the make sound is only stored here.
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
                    ' A made three sets THREEPA and THREEPM along with the field-goal flags.
                    ' Scoring for three points is left to the code that reads shotpointresults.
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
                    ' A missed three still counts as a three-point attempt before the rebound
                    ' check.
                    FGAresult = 1
                    ' THREEPM is left untouched on a miss. Only the attempt flags are raised.
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                    Exit Sub
                End If
            ' Automatic dunk by the center slot: there is no make test and the basket is always
            ' good.
            Case 35
                ' The sound plays immediately, before commentary and scoring.
                SoundIs = "dunk"
                play_sound()
                ' The C slot of the side with the ball takes the dunk. No defender search runs in
                ' this case.
                If vballboard.Visible = True Then
                    Temp = 0
                    shooter = ""
                    Do Until shooter <> ""
                        ' As with the jumper searches, the side must have someone in the C slot
                        ' for this loop to end.
                        If Visitorteam(3, Temp).Value = "C" Then
                            shooter = Visitorteam(1, Temp).Value
                            twopercentage = CInt(vhistory(0, Temp).Value)
                            ' The percentage is still worked out with the usual caps and penalties
                            ' even though this basket does not depend on it.
                            If Visitorteam(0, Temp).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, Temp).Style.ForeColor = Color.Red Or Visitorstats(10, Temp).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, Temp).Value) > CInt(Visitorteam(2, Temp).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    ' Temp is reset for later searches. The scorer lookup below uses vtempscore
                    ' instead.
                    Temp = 0
                Else
                    Temp = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Hometeam(3, Temp).Value = "C" Then
                            shooter = Hometeam(1, Temp).Value
                            twopercentage = CInt(hhistory(0, Temp).Value)
                            ' Home center: a guard at C is capped at 20, as for the visitors.
                            If Hometeam(0, Temp).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, Temp).Style.ForeColor = Color.Red Or Homestats(10, Temp).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, Temp).Value) > CInt(Hometeam(2, Temp).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                End If
                ' In the passing lines, the named passer is the same ballhandler who gets the
                ' assist below.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & shooter & " takes it himelf, goes up and JAMS it home!"
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & shooter & " calls his own number, drives, elevates and SLAMS home the finish!"
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & shooter & " takes it himself, all the way through for the SLAM dunk!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " quickly dishes inside to " & shooter & ", who SLAMS it home!"
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " quickly passes inside to " & shooter & ", who DUNKS it home!"
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " quickly moves the ball inside to " & shooter & ", who HAMMERS home the dunk!"
                    End Select
                End If
                ' Diceroll2 is cleared so that no later test reads the old shot roll as a result
                ' for this play.
                Diceroll2 = 0
                Dim mintemp As Integer = 0
                ' An inside basket uses up all the remaining time. Players on the floor gain the
                ' full time value and the clock goes to 0.
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        ' Example: time 7 adds all 7 seconds to each on-floor player, where a
                        ' jumper would add 5 and leave 2.
                        vseconds(mintemp) = vseconds(mintemp) + time
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                ' The clock shows 0 after the dunk, where the jumpers leave 2.
                time = 0
                clockadjust()
                ' scorer is only a found marker for the loop below and is cleared straight after.
                ' vtempscore ends as the scorer's row and serves the home side too.
                Dim scorer As String = ""
                Dim vtempscore As Integer = 0
                If vballboard.Visible = True Then
                    scorer = ""
                    vtempscore = 0
                    ' Finds the scorer's row by name. The loop has no row limit, so shooter must
                    ' be on the roster with the ball.
                    Do Until scorer <> ""
                        ' The lookup matches column 1, the column the shooter's name came from. It
                        ' stops on the shooter's row unless an earlier row holds the same name.
                        If Visitorteam(1, vtempscore).Value = shooter Then
                            scorer = "good"
                        Else
                            vtempscore = vtempscore + 1
                        End If
                    Loop
                    scorer = ""
                    ' The team score and scoreboard are updated here, not by the caller, because
                    ' this branch books the basket itself.
                    vscore = vscore + 2
                    ' The new total is written to the scoreboard and repainted at once with
                    ' Refresh, before the stats grid changes.
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    ' vpoints, vFGA and vFGM are indexed by grid row, so they must stay aligned
                    ' with the roster rows. Example: a shooter on 10 points and 4-of-8 moves to 12
                    ' points and 5-of-9.
                    vpoints(vtempscore) = vpoints(vtempscore) + 2
                    vFGA(vtempscore) = vFGA(vtempscore) + 1
                    vFGM(vtempscore) = vFGM(vtempscore) + 1
                    ' Column 10 gets the new total. Later shots compare it with column 2 for the
                    ' hot-hand penalty.
                    Visitorstats(10, vtempscore).Value = vpoints(vtempscore)
                    ' Colour thresholds use the column-2 value. Points above it turn Gold, and
                    ' twice it or more turn Aqua, which replaces Gold. For example, with 12: 13
                    ' points is Gold and 24 is Aqua. Aqua is what halves this player's chance in
                    ' later shot selection.
                    If Visitorstats(10, vtempscore).Value > Visitorteam(2, vtempscore).Value Then
                        Visitorstats(10, vtempscore).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, vtempscore).Value >= Visitorteam(2, vtempscore).Value * 2 Then
                        Visitorstats(10, vtempscore).Style.ForeColor = Color.Aqua
                    End If
                    ' Field goals are shown as made-attempted, for example "5-9".
                    Visitorstats(1, vtempscore).Value = vFGM(vtempscore) & "-" & vFGA(vtempscore)
                    ' An assist goes to the ballhandler only when the ballhandler passed. The
                    ' ballhandler must be on the same roster for the lookup loop to end.
                    If ballhandler <> shooter Then
                        ' vtemph becomes the passer's row. temphblock is only the loop's found
                        ' marker.
                        Dim vtemph As Integer = 0
                        Dim temphblock As String = ""
                        vtemph = 0
                        temphblock = ""
                        Do Until temphblock <> ""
                            ' The lookup reads the scoring side's roster, so a ballhandler from
                            ' the other side is never matched.
                            If Visitorteam(1, vtemph).Value = ballhandler Then
                                temphblock = "good"
                            Else
                                vtemph = vtemph + 1
                            End If
                        Loop
                        temphblock = ""
                        ' Only the assist count changes for the passer. No point or attempt is
                        ' added to that row.
                        vAST(vtemph) = vAST(vtemph) + 1
                        Visitorstats(5, vtemph).Value = vAST(vtemph)
                    End If
                    ' This refresh repaints the scoring grid before both grids are refreshed again
                    ' below.
                    Visitorstats.Refresh()
                Else
                    ' Home basket: the same booking steps run against hscore, hpoints, hFGA, hFGM,
                    ' hAST and Homestats.
                    scorer = ""
                    vtempscore = 0
                    Do Until scorer <> ""
                        If Hometeam(1, vtempscore).Value = shooter Then
                            scorer = "good"
                        Else
                            vtempscore = vtempscore + 1
                        End If
                    Loop
                    scorer = ""
                    ' Example: hscore 88 becomes 90, and the home scoreboard shows 90.
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(vtempscore) = hpoints(vtempscore) + 2
                    hFGA(vtempscore) = hFGA(vtempscore) + 1
                    hFGM(vtempscore) = hFGM(vtempscore) + 1
                    Homestats(10, vtempscore).Value = hpoints(vtempscore)
                    ' The home colour thresholds use the home row's column-2 value.
                    If Homestats(10, vtempscore).Value > Hometeam(2, vtempscore).Value Then
                        Homestats(10, vtempscore).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, vtempscore).Value >= Hometeam(2, vtempscore).Value * 2 Then
                        Homestats(10, vtempscore).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, vtempscore).Value = hFGM(vtempscore) & "-" & hFGA(vtempscore)
                    ' The home assist lookup searches Hometeam column 1 for the ballhandler.
                    If ballhandler <> shooter Then
                        Dim vtemph As Integer = 0
                        Dim temphblock As String = ""
                        vtemph = 0
                        temphblock = ""
                        Do Until temphblock <> ""
                            If Hometeam(1, vtemph).Value = ballhandler Then
                                temphblock = "good"
                            Else
                                vtemph = vtemph + 1
                            End If
                        Loop
                        temphblock = ""
                        hAST(vtemph) = hAST(vtemph) + 1
                        Homestats(5, vtemph).Value = hAST(vtemph)
                    End If
                    Homestats.Refresh()
                End If
                ' Both grids are refreshed, so the side that did not score redraws as well.
                Visitorstats.Refresh()
                Homestats.Refresh()
                ' The possession flip must come after scoring, because the scoring above picks the
                ' team from vballboard.Visible. Swapping the boards first would credit the other
                ' team.
                ballhandler = ""
                ' After this swap, the next possession finds the other side with the ball.
                If vballboard.Visible = True Then
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If
                ' Clears every per-possession flag and counter so the next possession starts from
                ' zero. This branch has already booked its result, so nothing is left for the
                ' caller to add.
                shotresult = False
                ' allowsubs is cleared along with the rest of the per-possession state.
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
                ' The shot percentages are zeroed, so a later make test does not reuse this
                ' possession's values unless they are set again.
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
                ' shooter and defender go last. Nothing after this point in the case reads them.
                shooter = ""
                defender = ""
            ' "blocki" outcome. Shooter and defender are still empty from the top of the method
            ' when FCSB runs. Players gain time - 2 seconds and 2 remain.
            Case 36 To 37
                ' Same time - 2 credit as the jumpers. The outcome itself is decided by FCSB().
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 2
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 2
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 2
                ' clockadjust() runs before FCSB(), so the clock already shows 2 when FCSB starts.
                clockadjust()
                ' FCSB() takes no arguments, so the outcome name reaches it through FCSBid.
                FCSBid = "blocki"
                FCSB()
            ' Automatic dunk by the SF slot. It always scores and uses all remaining time. The
            ' score and assist are booked here and possession flips.
            Case 38 To 39
                ' The dunk sound plays at once, as in the center dunk.
                SoundIs = "dunk"
                play_sound()
                If vballboard.Visible = True Then
                    Temp = 0
                    shooter = ""
                    Do Until shooter <> ""
                        ' There is no out-of-position cap for an SF.
                        If Visitorteam(3, Temp).Value = "SF" Then
                            shooter = Visitorteam(1, Temp).Value
                            twopercentage = CInt(vhistory(0, Temp).Value)
                            If Visitorstats(0, Temp).Style.ForeColor = Color.Red Or Visitorstats(10, Temp).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, Temp).Value) > CInt(Visitorteam(2, Temp).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                Else
                    Temp = 0
                    shooter = ""
                    Do Until shooter <> ""
                        ' Home SF search for the dunk, with no cap.
                        If Hometeam(3, Temp).Value = "SF" Then
                            shooter = Hometeam(1, Temp).Value
                            twopercentage = CInt(hhistory(0, Temp).Value)
                            If Homestats(0, Temp).Style.ForeColor = Color.Red Or Homestats(10, Temp).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, Temp).Value) > CInt(Hometeam(2, Temp).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & shooter & " quickly goes to work, drives in, and JAMS it home! Oh my!"
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & shooter & " takes it himself, elevates and SLAMS home the finish!"
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & shooter & " goes inside, turns and powers home the SLAM dunk!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " quickly dishes inside to " & shooter & ", who SLAMS it home!"
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " passes inside to " & shooter & ", who wastes no time and DUNKS!"
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " moves the ball quickly inside to " & shooter & ", who HAMMERS home the dunk!"
                    End Select
                End If
                ' Clears the shot roll as in the other automatic baskets.
                Diceroll2 = 0
                ' The full time is credited here, then the clock goes to 0.
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 0
                clockadjust()
                Dim scorer As String = ""
                Dim vtempscore As Integer = 0
                ' Same booking as the center dunk: score, points colour, field goals, then an
                ' assist if someone passed.
                If vballboard.Visible = True Then
                    scorer = ""
                    vtempscore = 0
                    Do Until scorer <> ""
                        If Visitorteam(1, vtempscore).Value = shooter Then
                            scorer = "good"
                        Else
                            vtempscore = vtempscore + 1
                        End If
                    Loop
                    scorer = ""
                    ' Example: vscore 77 becomes 79.
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(vtempscore) = vpoints(vtempscore) + 2
                    vFGA(vtempscore) = vFGA(vtempscore) + 1
                    vFGM(vtempscore) = vFGM(vtempscore) + 1
                    Visitorstats(10, vtempscore).Value = vpoints(vtempscore)
                    If Visitorstats(10, vtempscore).Value > Visitorteam(2, vtempscore).Value Then
                        Visitorstats(10, vtempscore).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, vtempscore).Value >= Visitorteam(2, vtempscore).Value * 2 Then
                        Visitorstats(10, vtempscore).Style.ForeColor = Color.Aqua
                    End If
                    Visitorstats(1, vtempscore).Value = vFGM(vtempscore) & "-" & vFGA(vtempscore)
                    ' The assist is booked only when someone other than the shooter handled the
                    ' ball.
                    If ballhandler <> shooter Then
                        Dim vtemph As Integer = 0
                        Dim temphblock As String = ""
                        vtemph = 0
                        temphblock = ""
                        Do Until temphblock <> ""
                            If Visitorteam(1, vtemph).Value = ballhandler Then
                                temphblock = "good"
                            Else
                                vtemph = vtemph + 1
                            End If
                        Loop
                        temphblock = ""
                        vAST(vtemph) = vAST(vtemph) + 1
                        Visitorstats(5, vtemph).Value = vAST(vtemph)
                    End If
                    Visitorstats.Refresh()
                Else
                    scorer = ""
                    vtempscore = 0
                    Do Until scorer <> ""
                        If Hometeam(1, vtempscore).Value = shooter Then
                            scorer = "good"
                        Else
                            vtempscore = vtempscore + 1
                        End If
                    Loop
                    scorer = ""
                    ' Example: hscore 64 becomes 66.
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(vtempscore) = hpoints(vtempscore) + 2
                    hFGA(vtempscore) = hFGA(vtempscore) + 1
                    hFGM(vtempscore) = hFGM(vtempscore) + 1
                    Homestats(10, vtempscore).Value = hpoints(vtempscore)
                    If Homestats(10, vtempscore).Value > Hometeam(2, vtempscore).Value Then
                        Homestats(10, vtempscore).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, vtempscore).Value >= Hometeam(2, vtempscore).Value * 2 Then
                        Homestats(10, vtempscore).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, vtempscore).Value = hFGM(vtempscore) & "-" & hFGA(vtempscore)
                    If ballhandler <> shooter Then
                        Dim vtemph As Integer = 0
                        Dim temphblock As String = ""
                        vtemph = 0
                        temphblock = ""
                        Do Until temphblock <> ""
                            If Hometeam(1, vtemph).Value = ballhandler Then
                                temphblock = "good"
                            Else
                                vtemph = vtemph + 1
                            End If
                        Loop
                        temphblock = ""
                        hAST(vtemph) = hAST(vtemph) + 1
                        Homestats(5, vtemph).Value = hAST(vtemph)
                    End If
                    Homestats.Refresh()
                End If
                Visitorstats.Refresh()
                Homestats.Refresh()
                ' ballhandler is cleared before the swap, so the next possession starts with none.
                ballhandler = ""
                ' Possession flips after the stats are booked, then all per-possession state is
                ' cleared.
                If vballboard.Visible = True Then
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If
                ' This reset matches the one in the center dunk case field for field.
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
            ' "blocki" outcome with 2 seconds left.
            Case 40 To 41
                ' Same credit and clock as the other "blocki" rolls.
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 2
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 2
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 2
                clockadjust()
                ' The same "blocki" name is sent as for 36-37, 43-44 and 49-50.
                FCSBid = "blocki"
                FCSB()
            ' Automatic dunk by the PF slot. A guard at PF is capped at 20 for the unused
            ' percentage.
            Case 42
                ' The dunk sound plays at once.
                SoundIs = "dunk"
                play_sound()
                If vballboard.Visible = True Then
                    Temp = 0
                    shooter = ""
                    Do Until shooter <> ""
                        ' The first row in the PF slot takes the dunk.
                        If Visitorteam(3, Temp).Value = "PF" Then
                            shooter = Visitorteam(1, Temp).Value
                            twopercentage = CInt(vhistory(0, Temp).Value)
                            If Visitorteam(0, Temp).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, Temp).Style.ForeColor = Color.Red Or Visitorstats(10, Temp).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, Temp).Value) > CInt(Visitorteam(2, Temp).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                Else
                    Temp = 0
                    shooter = ""
                    Do Until shooter <> ""
                        ' Home PF search for the dunk.
                        If Hometeam(3, Temp).Value = "PF" Then
                            shooter = Hometeam(1, Temp).Value
                            twopercentage = CInt(hhistory(0, Temp).Value)
                            If Hometeam(0, Temp).Value = "G" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, Temp).Style.ForeColor = Color.Red Or Homestats(10, Temp).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, Temp).Value) > CInt(Hometeam(2, Temp).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & shooter & " quickly splits the defense, goes up and JAMS it home!"
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & shooter & " takes it in, elevates and SLAMS home the finish!"
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & shooter & " works it inside, turns and powers home the SLAM dunk!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " quickly dishes inside to " & shooter & ", who SLAMS it home!"
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " quickly passes inside to " & shooter & ", who DUNKS it!"
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " fires the ball inside to " & shooter & ", who HAMMERS home the dunk!"
                    End Select
                End If
                ' All remaining time is used; the clock goes to 0 after the seconds are credited.
                Diceroll2 = 0
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        ' Example: time 4 credits all 4 seconds to each on-floor player.
                        vseconds(mintemp) = vseconds(mintemp) + time
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 0
                clockadjust()
                Dim scorer As String = ""
                Dim vtempscore As Integer = 0
                ' The basket and assist are booked for the team with the ball before the boards
                ' swap.
                If vballboard.Visible = True Then
                    scorer = ""
                    vtempscore = 0
                    Do Until scorer <> ""
                        If Visitorteam(1, vtempscore).Value = shooter Then
                            scorer = "good"
                        Else
                            vtempscore = vtempscore + 1
                        End If
                    Loop
                    scorer = ""
                    ' Example: vscore 50 becomes 52.
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(vtempscore) = vpoints(vtempscore) + 2
                    vFGA(vtempscore) = vFGA(vtempscore) + 1
                    vFGM(vtempscore) = vFGM(vtempscore) + 1
                    Visitorstats(10, vtempscore).Value = vpoints(vtempscore)
                    If Visitorstats(10, vtempscore).Value > Visitorteam(2, vtempscore).Value Then
                        Visitorstats(10, vtempscore).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, vtempscore).Value >= Visitorteam(2, vtempscore).Value * 2 Then
                        Visitorstats(10, vtempscore).Style.ForeColor = Color.Aqua
                    End If
                    Visitorstats(1, vtempscore).Value = vFGM(vtempscore) & "-" & vFGA(vtempscore)
                    ' The assist is booked only for a pass from someone else.
                    If ballhandler <> shooter Then
                        Dim vtemph As Integer = 0
                        Dim temphblock As String = ""
                        vtemph = 0
                        temphblock = ""
                        Do Until temphblock <> ""
                            If Visitorteam(1, vtemph).Value = ballhandler Then
                                temphblock = "good"
                            Else
                                vtemph = vtemph + 1
                            End If
                        Loop
                        temphblock = ""
                        vAST(vtemph) = vAST(vtemph) + 1
                        Visitorstats(5, vtemph).Value = vAST(vtemph)
                    End If
                    Visitorstats.Refresh()
                Else
                    scorer = ""
                    vtempscore = 0
                    Do Until scorer <> ""
                        If Hometeam(1, vtempscore).Value = shooter Then
                            scorer = "good"
                        Else
                            vtempscore = vtempscore + 1
                        End If
                    Loop
                    scorer = ""
                    ' Example: hscore 50 becomes 52.
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(vtempscore) = hpoints(vtempscore) + 2
                    hFGA(vtempscore) = hFGA(vtempscore) + 1
                    hFGM(vtempscore) = hFGM(vtempscore) + 1
                    Homestats(10, vtempscore).Value = hpoints(vtempscore)
                    If Homestats(10, vtempscore).Value > Hometeam(2, vtempscore).Value Then
                        Homestats(10, vtempscore).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, vtempscore).Value >= Hometeam(2, vtempscore).Value * 2 Then
                        Homestats(10, vtempscore).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, vtempscore).Value = hFGM(vtempscore) & "-" & hFGA(vtempscore)
                    ' Home assist lookup, searching Hometeam column 1.
                    If ballhandler <> shooter Then
                        Dim vtemph As Integer = 0
                        Dim temphblock As String = ""
                        vtemph = 0
                        temphblock = ""
                        Do Until temphblock <> ""
                            If Hometeam(1, vtemph).Value = ballhandler Then
                                temphblock = "good"
                            Else
                                vtemph = vtemph + 1
                            End If
                        Loop
                        temphblock = ""
                        hAST(vtemph) = hAST(vtemph) + 1
                        Homestats(5, vtemph).Value = hAST(vtemph)
                    End If
                    Homestats.Refresh()
                End If
                Visitorstats.Refresh()
                Homestats.Refresh()
                ' ballhandler is cleared before the boards swap.
                ballhandler = ""
                If vballboard.Visible = True Then
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If
                ' Full per-possession reset, as in the other baskets.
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
            ' "blocki" outcome with 2 seconds left.
            Case 43 To 44
                ' Same time - 2 credit as the other FCSB rolls.
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 2
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 2
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 2
                clockadjust()
                ' Another "blocki" hand-off.
                FCSBid = "blocki"
                FCSB()
            ' Automatic layup by the PG slot. Unlike the dunk outcomes, the sound is "make".
            Case 45
                ' 45 is the only automatic basket that stores "make" rather than "dunk" before
                ' play_sound() runs.
                SoundIs = "make"
                play_sound()
                If vballboard.Visible = True Then
                    Temp = 0
                    shooter = ""
                    Do Until shooter <> ""
                        If Visitorteam(3, Temp).Value = "PG" Then
                            shooter = Visitorteam(1, Temp).Value
                            twopercentage = CInt(vhistory(0, Temp).Value)
                            ' A center or forward playing PG is capped at 20.
                            If Visitorteam(0, Temp).Value = "C" Or Visitorteam(0, Temp).Value = "F" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, Temp).Style.ForeColor = Color.Red Or Visitorstats(10, Temp).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, Temp).Value) > CInt(Visitorteam(2, Temp).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                Else
                    Temp = 0
                    shooter = ""
                    Do Until shooter <> ""
                        ' Home PG search. A center or forward at PG is capped at 20.
                        If Hometeam(3, Temp).Value = "PG" Then
                            shooter = Hometeam(1, Temp).Value
                            twopercentage = CInt(hhistory(0, Temp).Value)
                            If Hometeam(0, Temp).Value = "C" Or Hometeam(0, Temp).Value = "F" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, Temp).Style.ForeColor = Color.Red Or Homestats(10, Temp).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, Temp).Value) > CInt(Hometeam(2, Temp).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & shooter & " takes it himself ALL the way and lays it in!"
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & shooter & " calls his own number, dribble-drives, and lays it up and in!"
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & shooter & " penetrates to the inside and finger rolls it up and in! Nice!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " quickly dishes inside to " & shooter & ", who hits the easy layup!"
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " quickly passes inside to " & shooter & ", who lays it up and in!"
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " zips the ball inside to " & shooter & ", who reverses and lays it in!"
                    End Select
                End If
                ' Scoring and the clock follow the same order as the dunks: the shot roll is
                ' cleared, all time is used, then the basket, assist, flip and reset.
                Diceroll2 = 0
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 0
                clockadjust()
                Dim scorer As String = ""
                Dim vtempscore As Integer = 0
                If vballboard.Visible = True Then
                    scorer = ""
                    vtempscore = 0
                    Do Until scorer <> ""
                        If Visitorteam(1, vtempscore).Value = shooter Then
                            scorer = "good"
                        Else
                            vtempscore = vtempscore + 1
                        End If
                    Loop
                    scorer = ""
                    ' Example: vscore 99 becomes 101.
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(vtempscore) = vpoints(vtempscore) + 2
                    vFGA(vtempscore) = vFGA(vtempscore) + 1
                    vFGM(vtempscore) = vFGM(vtempscore) + 1
                    Visitorstats(10, vtempscore).Value = vpoints(vtempscore)
                    If Visitorstats(10, vtempscore).Value > Visitorteam(2, vtempscore).Value Then
                        Visitorstats(10, vtempscore).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, vtempscore).Value >= Visitorteam(2, vtempscore).Value * 2 Then
                        Visitorstats(10, vtempscore).Style.ForeColor = Color.Aqua
                    End If
                    Visitorstats(1, vtempscore).Value = vFGM(vtempscore) & "-" & vFGA(vtempscore)
                    ' The assist is booked only for a pass.
                    If ballhandler <> shooter Then
                        Dim vtemph As Integer = 0
                        Dim temphblock As String = ""
                        vtemph = 0
                        temphblock = ""
                        Do Until temphblock <> ""
                            If Visitorteam(1, vtemph).Value = ballhandler Then
                                temphblock = "good"
                            Else
                                vtemph = vtemph + 1
                            End If
                        Loop
                        temphblock = ""
                        vAST(vtemph) = vAST(vtemph) + 1
                        Visitorstats(5, vtemph).Value = vAST(vtemph)
                    End If
                    Visitorstats.Refresh()
                Else
                    scorer = ""
                    vtempscore = 0
                    Do Until scorer <> ""
                        If Hometeam(1, vtempscore).Value = shooter Then
                            scorer = "good"
                        Else
                            vtempscore = vtempscore + 1
                        End If
                    Loop
                    scorer = ""
                    ' Example: hscore 70 becomes 72.
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(vtempscore) = hpoints(vtempscore) + 2
                    hFGA(vtempscore) = hFGA(vtempscore) + 1
                    hFGM(vtempscore) = hFGM(vtempscore) + 1
                    Homestats(10, vtempscore).Value = hpoints(vtempscore)
                    If Homestats(10, vtempscore).Value > Hometeam(2, vtempscore).Value Then
                        Homestats(10, vtempscore).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, vtempscore).Value >= Hometeam(2, vtempscore).Value * 2 Then
                        Homestats(10, vtempscore).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, vtempscore).Value = hFGM(vtempscore) & "-" & hFGA(vtempscore)
                    ' Home assist lookup for the layup.
                    If ballhandler <> shooter Then
                        Dim vtemph As Integer = 0
                        Dim temphblock As String = ""
                        vtemph = 0
                        temphblock = ""
                        Do Until temphblock <> ""
                            If Hometeam(1, vtemph).Value = ballhandler Then
                                temphblock = "good"
                            Else
                                vtemph = vtemph + 1
                            End If
                        Loop
                        temphblock = ""
                        hAST(vtemph) = hAST(vtemph) + 1
                        Homestats(5, vtemph).Value = hAST(vtemph)
                    End If
                    Homestats.Refresh()
                End If
                Visitorstats.Refresh()
                Homestats.Refresh()
                ballhandler = ""
                ' Swap after booking, as in the dunks.
                If vballboard.Visible = True Then
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If
                ' Full reset, the same fields as in the dunk cases.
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
            ' "blocki" outcome with 2 seconds left.
            Case 46 To 47
                ' Same time - 2 credit.
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 2
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 2
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 2
                clockadjust()
                ' "blocki" hand-off.
                FCSBid = "blocki"
                FCSB()
            ' Automatic dunk by the SG slot. A center at SG is capped at 20.
            Case 48
                ' The dunk sound plays at once.
                SoundIs = "dunk"
                play_sound()
                If vballboard.Visible = True Then
                    Temp = 0
                    shooter = ""
                    Do Until shooter <> ""
                        ' The first row in the SG slot dunks.
                        If Visitorteam(3, Temp).Value = "SG" Then
                            shooter = Visitorteam(1, Temp).Value
                            twopercentage = CInt(vhistory(0, Temp).Value)
                            If Visitorteam(0, Temp).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, Temp).Style.ForeColor = Color.Red Or Visitorstats(10, Temp).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, Temp).Value) > CInt(Visitorteam(2, Temp).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                Else
                    Temp = 0
                    shooter = ""
                    Do Until shooter <> ""
                        ' Home SG search. A center at SG is capped at 20.
                        If Hometeam(3, Temp).Value = "SG" Then
                            shooter = Hometeam(1, Temp).Value
                            twopercentage = CInt(hhistory(0, Temp).Value)
                            If Hometeam(0, Temp).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, Temp).Style.ForeColor = Color.Red Or Homestats(10, Temp).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, Temp).Value) > CInt(Hometeam(2, Temp).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                End If
                ' Same shooter-or-passer split. One of the passing lines names the play an
                ' alley-oop.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & shooter & " quickly goes up through the big men and dunks it home!"
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & shooter & " works it in, quickly elevates and dunks home the finish!"
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & shooter & "--all by himself--quickly penetrates and dunks it home!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " quickly dishes to " & shooter & ", for the ALLEY OOP! Wow!"
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " quickly passes inside to " & shooter & ", who goes up and DUNKS!"
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " zips the ball inside to " & shooter & ", who dunks it!"
                    End Select
                End If
                ' Scoring, then the assist, then the flip, then the reset, in the same order as
                ' the other automatic baskets.
                Diceroll2 = 0
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 0
                clockadjust()
                Dim scorer As String = ""
                Dim vtempscore As Integer = 0
                If vballboard.Visible = True Then
                    scorer = ""
                    vtempscore = 0
                    Do Until scorer <> ""
                        If Visitorteam(1, vtempscore).Value = shooter Then
                            scorer = "good"
                        Else
                            vtempscore = vtempscore + 1
                        End If
                    Loop
                    scorer = ""
                    ' Example: vscore 30 becomes 32.
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(vtempscore) = vpoints(vtempscore) + 2
                    vFGA(vtempscore) = vFGA(vtempscore) + 1
                    vFGM(vtempscore) = vFGM(vtempscore) + 1
                    Visitorstats(10, vtempscore).Value = vpoints(vtempscore)
                    If Visitorstats(10, vtempscore).Value > Visitorteam(2, vtempscore).Value Then
                        Visitorstats(10, vtempscore).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, vtempscore).Value >= Visitorteam(2, vtempscore).Value * 2 Then
                        Visitorstats(10, vtempscore).Style.ForeColor = Color.Aqua
                    End If
                    Visitorstats(1, vtempscore).Value = vFGM(vtempscore) & "-" & vFGA(vtempscore)
                    ' The assist is booked only for a pass.
                    If ballhandler <> shooter Then
                        Dim vtemph As Integer = 0
                        Dim temphblock As String = ""
                        vtemph = 0
                        temphblock = ""
                        Do Until temphblock <> ""
                            If Visitorteam(1, vtemph).Value = ballhandler Then
                                temphblock = "good"
                            Else
                                vtemph = vtemph + 1
                            End If
                        Loop
                        temphblock = ""
                        vAST(vtemph) = vAST(vtemph) + 1
                        Visitorstats(5, vtemph).Value = vAST(vtemph)
                    End If
                    Visitorstats.Refresh()
                Else
                    scorer = ""
                    vtempscore = 0
                    Do Until scorer <> ""
                        If Hometeam(1, vtempscore).Value = shooter Then
                            scorer = "good"
                        Else
                            vtempscore = vtempscore + 1
                        End If
                    Loop
                    scorer = ""
                    ' Example: hscore 30 becomes 32.
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(vtempscore) = hpoints(vtempscore) + 2
                    hFGA(vtempscore) = hFGA(vtempscore) + 1
                    hFGM(vtempscore) = hFGM(vtempscore) + 1
                    Homestats(10, vtempscore).Value = hpoints(vtempscore)
                    If Homestats(10, vtempscore).Value > Hometeam(2, vtempscore).Value Then
                        Homestats(10, vtempscore).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, vtempscore).Value >= Hometeam(2, vtempscore).Value * 2 Then
                        Homestats(10, vtempscore).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, vtempscore).Value = hFGM(vtempscore) & "-" & hFGA(vtempscore)
                    ' Home assist lookup.
                    If ballhandler <> shooter Then
                        Dim vtemph As Integer = 0
                        Dim temphblock As String = ""
                        vtemph = 0
                        temphblock = ""
                        Do Until temphblock <> ""
                            If Hometeam(1, vtemph).Value = ballhandler Then
                                temphblock = "good"
                            Else
                                vtemph = vtemph + 1
                            End If
                        Loop
                        temphblock = ""
                        hAST(vtemph) = hAST(vtemph) + 1
                        Homestats(5, vtemph).Value = hAST(vtemph)
                    End If
                    Homestats.Refresh()
                End If
                Visitorstats.Refresh()
                Homestats.Refresh()
                ballhandler = ""
                ' The boards swap after booking.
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
            ' "blocki" outcome with 2 seconds left.
            Case 49 To 50
                ' Same time - 2 credit.
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 2
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 2
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 2
                clockadjust()
                ' "blocki" hand-off.
                FCSBid = "blocki"
                FCSB()
            ' Automatic dunk by whoever on the floor has the highest column-2 value. This is the
            ' target of the level 1-30 conversions.
            Case 51
                SoundIs = "dunk"
                play_sound()
                ' BestTwoPercentage is a Decimal running maximum of column 2, compared through
                ' CDec.
                Dim BestTwoPercentage As Decimal = 0
                If vballboard.Visible = True Then
                    Temp = 0
                    shooter = ""
                    ' All 12 rows are scanned and only players on the floor are considered. The
                    ' strict ">" keeps the first row on a tie. If no value is above 0, shooter
                    ' stays empty.
                    Do Until Temp = 12
                        ' Column 2 is the same value the hot-hand and Gold/Aqua tests compare
                        ' points against. The pick is therefore the on-floor player with the
                        ' highest such value.
                        If Visitorteam(3, Temp).Value <> "" And CDec(Visitorteam(2, Temp).Value) > BestTwoPercentage Then
                            shooter = Visitorteam(1, Temp).Value
                            ' No fatigue or out-of-slot step runs here, and no twopercentage is
                            ' worked out. The top player dunks even with red minutes or an Aqua
                            ' points cell.
                            BestTwoPercentage = Visitorteam(2, Temp).Value
                        End If
                        Temp = Temp + 1
                    Loop
                    Temp = 0
                    BestTwoPercentage = 0
                Else
                    Temp = 0
                    shooter = ""
                    Do Until Temp = 12
                        ' Home scan over column 2, done the same way.
                        If Hometeam(3, Temp).Value <> "" And CDec(Hometeam(2, Temp).Value) > BestTwoPercentage Then
                            shooter = Hometeam(1, Temp).Value
                            BestTwoPercentage = Hometeam(2, Temp).Value
                        End If
                        Temp = Temp + 1
                    Loop
                    Temp = 0
                    BestTwoPercentage = 0
                End If
                ' The pass wording applies when the top player is not the ballhandler.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & shooter & " quickly dribbles in all the way and JAMS it home!"
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & shooter & " races the ball in and SLAMS home the finish! Wow!"
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & shooter & " quickly drives in all the way through for the SLAM!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " quickly dishes inside to " & shooter & ", who SLAMS it home!"
                        Case 2
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " zips a quick pass to " & shooter & ", who DUNKS it!"
                        Case 3
                            pxp.Text = "They'll get the last shot here... " & ballhandler & " moves the ball quickly inside to " & shooter & ", who HAMMERS home the dunk!"
                    End Select
                End If
                ' Diceroll2 is cleared as in the other automatic baskets.
                Diceroll2 = 0
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 0
                clockadjust()
                Dim scorer As String = ""
                Dim vtempscore As Integer = 0
                If vballboard.Visible = True Then
                    scorer = ""
                    vtempscore = 0
                    Do Until scorer <> ""
                        If Visitorteam(1, vtempscore).Value = shooter Then
                            scorer = "good"
                        Else
                            vtempscore = vtempscore + 1
                        End If
                    Loop
                    scorer = ""
                    ' Example: vscore 41 becomes 43.
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(vtempscore) = vpoints(vtempscore) + 2
                    vFGA(vtempscore) = vFGA(vtempscore) + 1
                    vFGM(vtempscore) = vFGM(vtempscore) + 1
                    Visitorstats(10, vtempscore).Value = vpoints(vtempscore)
                    If Visitorstats(10, vtempscore).Value > Visitorteam(2, vtempscore).Value Then
                        Visitorstats(10, vtempscore).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, vtempscore).Value >= Visitorteam(2, vtempscore).Value * 2 Then
                        Visitorstats(10, vtempscore).Style.ForeColor = Color.Aqua
                    End If
                    Visitorstats(1, vtempscore).Value = vFGM(vtempscore) & "-" & vFGA(vtempscore)
                    ' The assist is booked only for a pass.
                    If ballhandler <> shooter Then
                        Dim vtemph As Integer = 0
                        Dim temphblock As String = ""
                        vtemph = 0
                        temphblock = ""
                        Do Until temphblock <> ""
                            If Visitorteam(1, vtemph).Value = ballhandler Then
                                temphblock = "good"
                            Else
                                vtemph = vtemph + 1
                            End If
                        Loop
                        temphblock = ""
                        vAST(vtemph) = vAST(vtemph) + 1
                        Visitorstats(5, vtemph).Value = vAST(vtemph)
                    End If
                    Visitorstats.Refresh()
                Else
                    scorer = ""
                    vtempscore = 0
                    Do Until scorer <> ""
                        If Hometeam(1, vtempscore).Value = shooter Then
                            scorer = "good"
                        Else
                            vtempscore = vtempscore + 1
                        End If
                    Loop
                    scorer = ""
                    ' Example: hscore 41 becomes 43.
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(vtempscore) = hpoints(vtempscore) + 2
                    hFGA(vtempscore) = hFGA(vtempscore) + 1
                    hFGM(vtempscore) = hFGM(vtempscore) + 1
                    Homestats(10, vtempscore).Value = hpoints(vtempscore)
                    If Homestats(10, vtempscore).Value > Hometeam(2, vtempscore).Value Then
                        Homestats(10, vtempscore).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, vtempscore).Value >= Hometeam(2, vtempscore).Value * 2 Then
                        Homestats(10, vtempscore).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, vtempscore).Value = hFGM(vtempscore) & "-" & hFGA(vtempscore)
                    ' Home assist lookup.
                    If ballhandler <> shooter Then
                        Dim vtemph As Integer = 0
                        Dim temphblock As String = ""
                        vtemph = 0
                        temphblock = ""
                        Do Until temphblock <> ""
                            If Hometeam(1, vtemph).Value = ballhandler Then
                                temphblock = "good"
                            Else
                                vtemph = vtemph + 1
                            End If
                        Loop
                        temphblock = ""
                        hAST(vtemph) = hAST(vtemph) + 1
                        Homestats(5, vtemph).Value = hAST(vtemph)
                    End If
                    Homestats.Refresh()
                End If
                Visitorstats.Refresh()
                Homestats.Refresh()
                ' Possession flips and the state is cleared, exactly as in the other automatic
                ' baskets.
                ballhandler = ""
                ' The boards swap after booking.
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
            ' "steali" outcome with 2 seconds left.
            Case 52 To 53
                ' Same time - 2 credit as the other "steali" rolls.
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 2
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 2
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 2
                clockadjust()
                ' "steali" is also sent for 68-71 and 96-98.
                FCSBid = "steali"
                FCSB()
            ' "charge" outcome with 2 seconds left. It is the only FCSB outcome that also shows
            ' vsubnow and hsubnow.
            Case 54 To 59
                ' Same time - 2 credit.
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11

                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 2
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 2
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If

                Next
                time = 2
                clockadjust()
                ' "charge" is the only name sent for 54-59.
                FCSBid = "charge"
                FCSB()
                ' These lines run after FCSB() returns, so both controls end up visible whatever
                ' FCSB did with them.
                vsubnow.Visible = True
                hsubnow.Visible = True
            ' "steal" outcomes run 3 seconds shorter and leave 3 on the clock, where the other
            ' FCSB outcomes leave 2.
            Case 60 To 67
                ' The steal rolls credit time - 3. Example: time 8 adds 5 seconds and leaves 3.
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 3
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 3
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                ' 3 seconds remain for the clock.
                time = 3
                clockadjust()
                ' "steal" is also sent for 72-75 and 84-86.
                FCSBid = "steal"
                FCSB()
            ' "steali" outcome with 2 seconds left.
            Case 68 To 71
                ' "steali" rolls credit time - 2.
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 2
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 2
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 2
                clockadjust()
                ' Same hand-off as 52-53.
                FCSBid = "steali"
                FCSB()
            ' "steal" outcome with 3 seconds left.
            Case 72 To 75
                ' "steal" rolls credit time - 3.
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 3
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 3
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 3
                clockadjust()
                ' Same hand-off as 60-67.
                FCSBid = "steal"
                FCSB()
            ' Out-of-bounds turnover, handled entirely here without FCSB. It charges a turnover to
            ' the ballhandler, flips possession and leaves 3 seconds.
            Case 76 To 80
                ' The whistle sound plays before any text is written.
                SoundIs = "whistle"
                play_sound()
                ' Dice.Next(1, 9) gives 1 to 8, so the first and last messages each have a 1-in-8
                ' chance and the three middle ones 2-in-8.
                pxprandom = Dice.Next(1, 9)
                Select Case pxprandom
                    Case 0 To 1
                        pxp.Text = ballhandler & " steps on the line! Out of bounds! That's a turnover!"
                    Case 2 To 3
                        pxp.Text = ballhandler & " works quickly, but throws the ball away! Out of bounds! That's a turnover!"
                    Case 4 To 5
                        pxp.Text = ballhandler & " loses his handle on the ball... Out of bounds! That's a turnover!"
                    Case 6 To 7
                        pxp.Text = ballhandler & " tries to work quickly, but loses the ball out of bounds! That's a turnover!"
                    Case 8 To 9
                        pxp.Text = ballhandler & " quickly passes the ball up, but it's over everyone! Out of bounds! That's a turnover!"
                End Select
                ' The text is refreshed at once so it shows before the grids and clock update.
                pxp.Refresh()
                ' Both substitution controls are shown, as in the charge case.
                vsubnow.Visible = True
                hsubnow.Visible = True
                If vballboard.Visible = True Then
                    Temp = 0
                    shooter = ""
                    ' shooter is borrowed as the loop's found marker, set to "turnover", and
                    ' cleared right after. The ballhandler must be on the roster.
                    Do Until shooter <> ""
                        ' The turnover goes to the ballhandler. No shooter search runs in this
                        ' case.
                        If Visitorteam(1, Temp).Value = ballhandler Then
                            ' vTO is indexed by the ballhandler's row, and column 8 shows the new
                            ' total.
                            vTO(Temp) = vTO(Temp) + 1
                            Visitorstats(8, Temp).Value = vTO(Temp)
                            Visitorstats.Refresh()
                            shooter = "turnover"
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                    shooter = ""
                    ' Possession flips before the seconds are credited. The minute loop covers
                    ' both teams, so the order does not change the result.
                    vballboard.Visible = False
                    ' The home side now has the ball.
                    hballboard.Visible = True
                Else
                    Temp = 0
                    shooter = ""
                    Do Until shooter <> ""
                        ' Home turnover lookup by name in Hometeam column 1.
                        If Hometeam(1, Temp).Value = ballhandler Then
                            hTO(Temp) = hTO(Temp) + 1
                            ' hTO and column 8 of Homestats hold the home turnover total.
                            Homestats(8, Temp).Value = hTO(Temp)
                            Homestats.Refresh()
                            shooter = "turnover"
                        Else
                            Temp = Temp + 1
                        End If
                    Loop
                    Temp = 0
                    shooter = ""
                    ' The visitors now have the ball.
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If


                ' Players on the floor gain time - 3 seconds and 3 remain.
                Dim mintemp As Integer = 0
                ' Example: time 9 adds 6 seconds to each on-floor player and leaves 3.
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 3
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 3
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 3
                clockadjust()

                ' ballhandler is cleared last because the turnover lookup and the commentary above
                ' still need it.
                ballhandler = ""
                ' Unlike the FCSB hand-offs, this case clears the whole per-possession state
                ' itself.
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
            ' "foul" outcome without shooting_foul being set here. 2 seconds remain.
            Case 81 To 83
                ' Same time - 2 credit as the other fouls.
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 2
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 2
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 2
                clockadjust()
                ' The FCSBid is the same as for the shooting fouls at 87-89 and 99-100. Only
                ' shooting_foul tells them apart.
                FCSBid = "foul"
                FCSB()
            ' "steal" outcome with 3 seconds left.
            Case 84 To 86
                ' "steal" credit of time - 3.
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 3
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 3
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 3
                clockadjust()
                ' Same hand-off as 60-67.
                FCSBid = "steal"
                FCSB()
            ' Shooting "foul": shooting_foul is set before FCSB() so FCSB sees it.
            Case 87 To 89
                ' Same time - 2 credit.
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 2
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 2
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 2
                clockadjust()
                FCSBid = "foul"
                ' Nothing in this method sets shooting_foul back to False.
                shooting_foul = True
                FCSB()
            ' "fouli" outcome with 2 seconds left.
            Case 90 To 92
                ' Same time - 2 credit.
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 2
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 2
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 2
                clockadjust()
                ' "fouli" is sent only for rolls 90-92.
                FCSBid = "fouli"
                FCSB()
            ' "block" outcome with 2 seconds left.
            Case 93 To 95
                ' Same time - 2 credit.
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 2
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 2
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 2
                clockadjust()
                ' "block" covers 93-95, including a 94 produced by the low-level conversion.
                FCSBid = "block"
                FCSB()
            ' "steali" outcome with 2 seconds left.
            Case 96 To 98
                ' Same time - 2 credit.
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 2
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 2
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 2
                clockadjust()
                ' "steali", as for 52-53 and 68-71.
                FCSBid = "steali"
                FCSB()
            ' The range reaches 110, the highest value a reroll can produce. 111 itself never
            ' comes from Dice.Next(1, 111).
            Case 99 To 111
                ' Only 99 and 100 are shooting fouls. The rerolled values 101-110 reach FCSB as a
                ' plain "foul".
                If Diceroll < 101 Then
                    shooting_foul = True
                End If
                ' Every foul roll leaves 2 seconds, whether or not shooting_foul was set.
                Dim mintemp As Integer = 0
                For mintemp = 0 To 11
                    If Visitorteam(3, mintemp).Value <> "" Then
                        vseconds(mintemp) = vseconds(mintemp) + time - 2
                        vminutes(mintemp) = CDec(Math.Ceiling(vseconds(mintemp) / 60))
                        Visitorstats(0, mintemp).Value = vminutes(mintemp)
                    End If
                    If Hometeam(3, mintemp).Value <> "" Then
                        hseconds(mintemp) = hseconds(mintemp) + time - 2
                        hminutes(mintemp) = CDec(Math.Ceiling(hseconds(mintemp) / 60))
                        Homestats(0, mintemp).Value = hminutes(mintemp)
                    End If
                Next
                time = 2
                clockadjust()
                ' "foul", as for 81-83 and 87-89.
                FCSBid = "foul"
                FCSB()
        End Select
    End Sub
End Class
