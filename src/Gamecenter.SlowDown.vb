Partial Public Class Gamecenter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Plays out one possession after a slow-down call. It reads Diceroll, Diceroll2, ballhandler,
    ''' vlevel or hlevel, and the team grids. When vballboard is visible the visitors have the ball;
    ''' otherwise the home team does. First Diceroll is bent by the ball handler's agility and by
    ''' the team level. Then one Select on it picks the outcome. Jump shots and threes only leave
    ''' their result in the shot flags. Dunks and out-of-bounds turnovers are booked, and the ball
    ''' handed over, inside this method. Blocks, steals, fouls and charges are passed to FCSB
    ''' through FCSBid.
    ''' </summary>
    Sub playcall_slowdown()
        ' i is the one row index that every shooter and defender search in the outcome Select
        ' shares. Each search sets it back to 0 before walking the grid rows.
        Dim i As Integer = 0
        ' Both names are emptied at the start of every call, so no name from an earlier possession
        ' carries into this one. The dunk cases depend on this for defender, because they never
        ' set it.
        shooter = ""
        defender = ""
        ' agility is compared with 4 and 6 below. As a Decimal it keeps fractions, so 6.5 and 6
        ' fall into different redraw bands.
        Dim agility As Decimal
        Dim h As Integer
        Dim key As String
        ' multiplerandom is drawn only when the roll is already in a turnover range. On any other
        ' roll it keeps its default 0 and is never read.
        Dim multiplerandom As Integer
        ' multiplerandom2 is the only random value the level table reads. It is drawn once per
        ' call, after any redraw.
        Dim multiplerandom2 As Integer
        ' In the visitor branch, Visitorteam and vhistory give the ball handler's agility, and
        ' vlevel drives the level table. The home branch repeats this with the home grids and
        ' hlevel.
        If vballboard.Visible = True Then
            ' agility, h and key are set here rather than where they are declared. This makes the
            ' search below always start at row 0 with an empty key.
            agility = 0.0
            h = 0
            key = ""
            ' Walks the rows until the ball handler's name turns up in column 1. Agility is read
            ' on every step, so it ends holding the ball handler's vhistory column 8. There is no
            ' row limit, so ballhandler must be a name in the grid. If ballhandler is empty the
            ' loop never runs and agility stays 0, so no redraw can happen.
            While key <> ballhandler
                key = Visitorteam(1, h).Value
                agility = vhistory(8, h).Value
                If key <> ballhandler Then
                    ' h moves only when the name does not match, so after the loop h is the ball
                    ' handler's row. Nothing later in the method reads h.
                    h = h + 1
                End If
            End While
            ' Rolls 81-86 and 96-98 are the out-of-bounds, steal and "steali" outcomes, and an
            ' agile ball handler can escape them. Above 6 agility the roll is redrawn half the
            ' time (multiplerandom 1-5 of 1-10). Above 4 and up to 6 it is redrawn 30% of the time
            ' (1-3 of 1-10). At 4 or below it is never redrawn. Example: agility 6.5 with
            ' multiplerandom 4 gives a new roll; agility 5 with multiplerandom 4 keeps the old
            ' one.
            If (Diceroll > 80 And Diceroll < 87) Or (Diceroll > 95 And Diceroll < 99) Then
                ' Dice.Next(1, 11) gives 1-10. The redraw runs before the level table, so a new
                ' roll is remapped like any other. For example, at vlevel -5 a roll of 84 redrawn
                ' to 20 can still be sent to 82, 85 or -1 by the spread.
                multiplerandom = Dice.Next(1, 11)
                ' The bands are tested from the top down. Agility of exactly 6 is not above 6, so
                ' it takes the 30% branch.
                If agility > 6 Then
                    If multiplerandom <= 5 Then
                        ' The redraw covers 1-110, so it can land anywhere, including the foul
                        ' range 100-110 or another turnover roll. The new roll is not checked
                        ' again.
                        Diceroll = Dice.Next(1, 111)
                    End If
                ElseIf agility > 4 Then
                    ' Example: agility 5.2 with multiplerandom 3 redraws the roll. With
                    ' multiplerandom 4 the turnover roll stands.
                    If multiplerandom <= 3 Then
                        Diceroll = Dice.Next(1, 111)
                    End If
                End If
            End If
            ' multiplerandom2 is 1-100 and is drawn once, and every level branch reads that same
            ' value. The buckets are therefore 25/25/25/25 for the three remap and 20/20/20/40 for
            ' the turnover spread. The 0 and 101 ends of the case ranges are never reached.
            multiplerandom2 = Dice.Next(1, 101)
            ' The team level sets levelshotmodifier, which is added to every shot test further
            ' down, and it also bends the roll. Negative levels push open threes and dunks toward
            ' tougher shots or turnovers. Positive levels turn blocks, turnovers and ordinary
            ' jumpers into dunks and open looks. A level outside -20..30 matches no case, so
            ' levelshotmodifier keeps whatever it held from the previous call and the roll is left
            ' unchanged.
            Select Case vlevel
                Case -20 To -3
                    ' levelshotmodifier -30 lowers every shot threshold by 30. Example:
                    ' twopercentage 48 and Dpercentage 6 give a two-point make only when Diceroll2
                    ' is 12 or less, against 42 or less at level 0.
                    levelshotmodifier = -30
                    ' The open three (51-53) is turned into a contested three in four equal parts.
                    ' 55 and 58 land in the PG three case; 61 and 66 land in the SG three case.
                    ' The exact value also picks the defender there: 55 is guarded by the PG, 58
                    ' by the SG, 61 by the PG and 66 by the SG.
                    If Diceroll >= 51 And Diceroll <= 53 Then
                        ' Every value 1-100 lands in one of the four cases. So in this band an
                        ' open three is never kept; it always becomes a contested one.
                        Select Case multiplerandom2
                            Case 0 To 25
                                Diceroll = 55
                            Case 26 To 50
                                Diceroll = 58
                            Case 51 To 75
                                Diceroll = 61
                            Case 76 To 101
                                Diceroll = 66
                        End Select
                    ElseIf Diceroll = 35 Or Diceroll = 42 Or (Diceroll >= 68 And Diceroll <= 69) Or Diceroll = 75 Then
                        ' Every dunk roll (35, 42, 68-69 and 75) becomes 82, the out-of-bounds
                        ' turnover.
                        Diceroll = 82
                    ElseIf (Diceroll >= 1 And Diceroll <= 34) Or (Diceroll >= 38 And Diceroll <= 41) Or (Diceroll >= 45 And Diceroll <= 50) Or (Diceroll >= 54 And Diceroll <= 67) Or (Diceroll >= 72 And Diceroll <= 74) Or (Diceroll >= 78 And Diceroll <= 80) Then
                        ' The other plain shot rolls are spread by multiplerandom2. 1-20 becomes
                        ' 82 (out of bounds), 21-40 becomes 85 (steal), 41-60 becomes -1 (also a
                        ' steal, through the -1 case), and 61-100 keeps the roll. So in this band
                        ' 40% of these shots become steals and 20% go out of bounds. Block, foul
                        ' and existing turnover rolls are not in the list and pass through
                        ' unchanged.
                        Select Case multiplerandom2
                            ' Example: a roll of 20, a PF jumper, with multiplerandom2 45 becomes
                            ' -1 and ends as a steal. With multiplerandom2 75 it stays 20, and the
                            ' PF still shoots, but with the -30 modifier.
                            Case 0 To 20
                                Diceroll = 82
                            Case 21 To 40
                                Diceroll = 85
                            Case 41 To 60
                                Diceroll = -1
                            ' This case runs nothing. The roll reaches the outcome Select
                            ' unchanged, still carrying the -30 modifier.
                            Case 61 To 101
                        End Select
                    End If
                Case -2
                    ' Level -2 subtracts 20 and keeps the three-to-contested and dunk-to-turnover
                    ' changes of the lowest band, but not the spread of ordinary shots into
                    ' turnovers.
                    levelshotmodifier = -20
                    ' Example at level -2: a roll of 53 with multiplerandom2 80 becomes 66, an SG
                    ' three guarded by the SG. A roll of 20 stays a PF jumper, because this band
                    ' has no spread.
                    If Diceroll >= 51 And Diceroll <= 53 Then
                        Select Case multiplerandom2
                            Case 0 To 25
                                Diceroll = 55
                            Case 26 To 50
                                Diceroll = 58
                            Case 51 To 75
                                Diceroll = 61
                            Case 76 To 101
                                Diceroll = 66
                        End Select
                    ElseIf Diceroll = 35 Or Diceroll = 42 Or (Diceroll >= 68 And Diceroll <= 69) Or Diceroll = 75 Then
                        ' At level -2, 68 and 69 also become 82, so the top-rated-player dunk
                        ' cannot happen in this band.
                        Diceroll = 82
                    End If
                Case -1
                    ' Level -1 subtracts 10 and only turns the open three into a contested one.
                    levelshotmodifier = -10
                    ' Dunks survive at level -1. A roll of 35 is still a center dunk; only 51-53
                    ' are moved.
                    If Diceroll >= 51 And Diceroll <= 53 Then
                        Select Case multiplerandom2
                            Case 0 To 25
                                Diceroll = 55
                            Case 26 To 50
                                Diceroll = 58
                            Case 51 To 75
                                Diceroll = 61
                            Case 76 To 101
                                Diceroll = 66
                        End Select
                    End If
                ' levelshotmodifier is a field that survives between calls. Setting 0 here is what
                ' stops a previous possession's modifier from applying at level 0.
                Case 0
                    ' Level 0 is the neutral case: no shot modifier and no change to the roll.
                    levelshotmodifier = 0
                Case 1
                    ' Level 1 gives no shot bonus. Its only effect is the chance to turn blocks
                    ' and turnovers into a dunk.
                    levelshotmodifier = 0
                    ' For level 1 the list covers the block rolls (36-37, 43-44, 70-71, 76-77,
                    ' 93-95) and the turnover rolls (81-86, 96-98). When hdefense has index 1
                    ' selected, 11, 22 … 99 and 100 also qualify. Half of these (multiplerandom2
                    ' 1-50) become 69, a dunk by the top-rated player on the floor. The modifier
                    ' stays 0.
                    If (Diceroll >= 81 And Diceroll <= 86) Or (Diceroll >= 76 And Diceroll <= 77) Or (Diceroll >= 70 And Diceroll <= 71) Or (Diceroll >= 43 And Diceroll <= 44) Or (Diceroll >= 36 And Diceroll <= 37) Or (Diceroll >= 93 And Diceroll <= 98) Or (hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        ' Example: with hdefense at index 1, a roll of 88 (a shooting foul) and
                        ' multiplerandom2 30 becomes the 69 dunk. With multiplerandom2 60 the foul
                        ' stands.
                        If multiplerandom2 <= 50 Then
                            Diceroll = 69
                        End If
                    End If
                Case 2
                    ' Level 2 adds 10 to the shot test. 75% of the block and turnover rolls become
                    ' the 69 dunk. Half of each shot group is upgraded: SF jumpers (13-18) to the
                    ' 75 SF dunk, PF jumpers (19-24) to the 42 PF dunk, 25-38 to the 35 C dunk,
                    ' contested threes (54-67) to the 52 open three, and the remaining jumpers to
                    ' 69. The ElseIf order matters: a roll in both the first list and a later
                    ' group always takes the first branch.
                    levelshotmodifier = 10
                    ' Because the first list wins, 36, 37, 43 and 44 never reach the 25-38 group
                    ' or its extra 43 and 44 tests. Likewise 70-71 and 76-77 never reach the last
                    ' group. Example: a roll of 37 with multiplerandom2 60 stays a block.
                    If (Diceroll >= 81 And Diceroll <= 86) Or (Diceroll >= 76 And Diceroll <= 77) Or (Diceroll >= 70 And Diceroll <= 71) Or (Diceroll >= 43 And Diceroll <= 44) Or (Diceroll >= 36 And Diceroll <= 37) Or (Diceroll >= 93 And Diceroll <= 98) Or (hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        ' Example: a roll of 84 (a steal) with multiplerandom2 70 becomes 69. At
                        ' 80 it stays a steal and goes to FCSB.
                        If multiplerandom2 <= 75 Then
                            Diceroll = 69
                        End If
                    ElseIf Diceroll >= 13 And Diceroll <= 18 Then
                        If multiplerandom2 <= 50 Then
                            ' Example: a roll of 15 with multiplerandom2 50 becomes 75, the SF
                            ' dunk. At 51 it stays an SF jumper with the +10 modifier.
                            Diceroll = 75
                        End If
                    ElseIf Diceroll >= 19 And Diceroll <= 24 Then
                        If multiplerandom2 <= 50 Then
                            Diceroll = 42
                        End If
                    ElseIf (Diceroll >= 25 And Diceroll <= 38) Or Diceroll = 43 Or Diceroll = 44 Then
                        ' 36 and 37 are caught by the first list. So only 25-35 and 38 can be
                        ' turned into the 35 center dunk here.
                        If multiplerandom2 <= 50 Then
                            Diceroll = 35
                        End If
                    ElseIf Diceroll >= 54 And Diceroll <= 67 Then
                        If multiplerandom2 <= 50 Then
                            ' A contested three moved to 52 becomes an open three. It is taken by
                            ' the best three-point shooter, with no Dpercentage and with the +10
                            ' bonus.
                            Diceroll = 52
                        End If
                    ElseIf (Diceroll >= 1 And Diceroll <= 12) Or (Diceroll >= 70 And Diceroll <= 74) Or (Diceroll >= 76 And Diceroll <= 80) Or (Diceroll >= 38 And Diceroll <= 41) Or (Diceroll >= 45 And Diceroll <= 50) Then
                        If multiplerandom2 <= 50 Then
                            ' 38 is taken by the earlier group, so this upgrade covers 1-12,
                            ' 39-41, 45-50, 72-74 and 78-80. The top-rated-player jumpers among
                            ' them become the top-rated-player dunk at 69.
                            Diceroll = 69
                        End If
                    End If
                ' Example: a roll of 60, an SG three, with multiplerandom2 85 becomes 52, the open
                ' three. At 95 it stays 60.
                Case 3 To 30
                    ' Levels 3 to 30 use the same groups as level 2, but each upgrade fires 90% of
                    ' the time (multiplerandom2 1-90), and 20 is added to the shot test.
                    levelshotmodifier = 20
                    If (Diceroll >= 81 And Diceroll <= 86) Or (Diceroll >= 76 And Diceroll <= 77) Or (Diceroll >= 70 And Diceroll <= 71) Or (Diceroll >= 43 And Diceroll <= 44) Or (Diceroll >= 36 And Diceroll <= 37) Or (Diceroll >= 93 And Diceroll <= 98) Or (hdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        If multiplerandom2 <= 90 Then
                            Diceroll = 69
                        End If
                    ElseIf Diceroll >= 13 And Diceroll <= 18 Then
                        If multiplerandom2 <= 90 Then
                            Diceroll = 75
                        End If
                    ElseIf (Diceroll >= 19 And Diceroll <= 24) Or Diceroll = 43 Or Diceroll = 44 Then
                        ' In this band 43 and 44 are listed with the PF group rather than with the
                        ' C group as at level 2. The first list still catches them before either
                        ' group.
                        If multiplerandom2 <= 90 Then
                            Diceroll = 42
                        End If
                    ElseIf Diceroll >= 25 And Diceroll <= 38 Then
                        If multiplerandom2 <= 90 Then
                            Diceroll = 35
                        End If
                    ElseIf Diceroll >= 54 And Diceroll <= 67 Then
                        If multiplerandom2 <= 90 Then
                            Diceroll = 52
                        End If
                    ElseIf (Diceroll >= 1 And Diceroll <= 12) Or (Diceroll >= 70 And Diceroll <= 74) Or (Diceroll >= 76 And Diceroll <= 80) Or (Diceroll >= 38 And Diceroll <= 41) Or (Diceroll >= 45 And Diceroll <= 50) Then
                        ' In this band only multiplerandom2 values 91-100 leave one of these
                        ' jumpers unchanged.
                        If multiplerandom2 <= 90 Then
                            Diceroll = 69
                        End If
                    End If
            End Select
        Else
            ' Home team has the ball. These are the same steps as the visitor branch, using
            ' Hometeam, hhistory and hlevel. The agility search has the same rule: ballhandler
            ' must be a name in Hometeam column 1.
            agility = 0.0
            h = 0
            key = ""
            While key <> ballhandler
                key = Hometeam(1, h).Value
                ' Agility comes from hhistory column 8 here, the same column the visitor side
                ' reads from vhistory.
                agility = hhistory(8, h).Value
                If key <> ballhandler Then
                    h = h + 1
                End If
            End While
            ' Same redraw as for the visitors: 50% above 6 agility, 30% above 4, otherwise none.
            If (Diceroll > 80 And Diceroll < 87) Or (Diceroll > 95 And Diceroll < 99) Then
                ' Example: a home ball handler with agility 7, multiplerandom 2 and a roll of 97
                ' gets a new roll drawn from 1-110.
                multiplerandom = Dice.Next(1, 11)
                If agility > 6 Then
                    If multiplerandom <= 5 Then
                        Diceroll = Dice.Next(1, 111)
                    End If
                ElseIf agility > 4 Then
                    If multiplerandom <= 3 Then
                        Diceroll = Dice.Next(1, 111)
                    End If
                End If
            End If
            ' As on the visitor side, this is drawn after the redraw, so the hlevel table sees the
            ' redrawn roll.
            multiplerandom2 = Dice.Next(1, 101)
            ' Same level table as the visitor side, driven by hlevel.
            Select Case hlevel
                Case -20 To -3
                    ' At an hlevel in this band, every home shot threshold drops by 30, the same
                    ' as for the visitors at the same vlevel.
                    levelshotmodifier = -30
                    If Diceroll >= 51 And Diceroll <= 53 Then
                        Select Case multiplerandom2
                            Case 0 To 25
                                Diceroll = 55
                            Case 26 To 50
                                Diceroll = 58
                            Case 51 To 75
                                Diceroll = 61
                            Case 76 To 101
                                Diceroll = 66
                        End Select
                    ElseIf Diceroll = 35 Or Diceroll = 42 Or (Diceroll >= 68 And Diceroll <= 69) Or Diceroll = 75 Then
                        ' As on the visitor side, all dunk rolls become the 82 out-of-bounds
                        ' turnover in the lowest band.
                        Diceroll = 82
                    ElseIf (Diceroll >= 1 And Diceroll <= 34) Or (Diceroll >= 38 And Diceroll <= 41) Or (Diceroll >= 45 And Diceroll <= 50) Or (Diceroll >= 54 And Diceroll <= 67) Or (Diceroll >= 72 And Diceroll <= 74) Or (Diceroll >= 78 And Diceroll <= 80) Then
                        ' Same spread as the visitor side: 20% to 82, 20% to 85, 20% to -1, and
                        ' 40% kept.
                        Select Case multiplerandom2
                            ' Example: a home roll of 62, an SG three, with multiplerandom2 15
                            ' becomes 82. It ends as an out-of-bounds turnover charged to the home
                            ' ball handler.
                            Case 0 To 20
                                Diceroll = 82
                            Case 21 To 40
                                Diceroll = 85
                            Case 41 To 60
                                Diceroll = -1
                            Case 61 To 101
                        End Select
                    End If
                Case -2
                    ' Example: a home roll of 35 at hlevel -2 becomes 82. A home roll of 30 stays
                    ' a C jumper, with 20 off its threshold.
                    levelshotmodifier = -20
                    If Diceroll >= 51 And Diceroll <= 53 Then
                        Select Case multiplerandom2
                            Case 0 To 25
                                Diceroll = 55
                            Case 26 To 50
                                Diceroll = 58
                            Case 51 To 75
                                Diceroll = 61
                            Case 76 To 101
                                Diceroll = 66
                        End Select
                    ElseIf Diceroll = 35 Or Diceroll = 42 Or (Diceroll >= 68 And Diceroll <= 69) Or Diceroll = 75 Then
                        Diceroll = 82
                    End If
                Case -1
                    ' Example: a home open-three roll of 51 with multiplerandom2 100 becomes 66,
                    ' an SG three guarded by the visitor SG.
                    levelshotmodifier = -10
                    If Diceroll >= 51 And Diceroll <= 53 Then
                        Select Case multiplerandom2
                            Case 0 To 25
                                Diceroll = 55
                            Case 26 To 50
                                Diceroll = 58
                            Case 51 To 75
                                Diceroll = 61
                            Case 76 To 101
                                Diceroll = 66
                        End Select
                    End If
                Case 0
                    levelshotmodifier = 0
                Case 1
                    levelshotmodifier = 0
                    ' The home side tests Vdefense here where the visitor side tests hdefense. The
                    ' ranges and the 50% split are the same.
                    If (Diceroll >= 81 And Diceroll <= 86) Or (Diceroll >= 76 And Diceroll <= 77) Or (Diceroll >= 70 And Diceroll <= 71) Or (Diceroll >= 43 And Diceroll <= 44) Or (Diceroll >= 36 And Diceroll <= 37) Or (Diceroll >= 93 And Diceroll <= 98) Or (Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        If multiplerandom2 <= 50 Then
                            Diceroll = 69
                        End If
                    End If
                Case 2
                    levelshotmodifier = 10
                    ' The branch order is the same as the visitor level 2. The first list wins, so
                    ' 36, 37, 43, 44, 70, 71, 76 and 77 get only the 75% dunk chance.
                    If (Diceroll >= 81 And Diceroll <= 86) Or (Diceroll >= 76 And Diceroll <= 77) Or (Diceroll >= 70 And Diceroll <= 71) Or (Diceroll >= 43 And Diceroll <= 44) Or (Diceroll >= 36 And Diceroll <= 37) Or (Diceroll >= 93 And Diceroll <= 98) Or (Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        If multiplerandom2 <= 75 Then
                            Diceroll = 69
                        End If
                    ElseIf Diceroll >= 13 And Diceroll <= 18 Then
                        If multiplerandom2 <= 50 Then
                            Diceroll = 75
                        End If
                    ElseIf Diceroll >= 19 And Diceroll <= 24 Then
                        If multiplerandom2 <= 50 Then
                            Diceroll = 42
                        End If
                    ElseIf (Diceroll >= 25 And Diceroll <= 38) Or Diceroll = 43 Or Diceroll = 44 Then
                        If multiplerandom2 <= 50 Then
                            Diceroll = 35
                        End If
                    ElseIf Diceroll >= 54 And Diceroll <= 67 Then
                        If multiplerandom2 <= 50 Then
                            Diceroll = 52
                        End If
                    ElseIf (Diceroll >= 1 And Diceroll <= 12) Or (Diceroll >= 70 And Diceroll <= 74) Or (Diceroll >= 76 And Diceroll <= 80) Or (Diceroll >= 38 And Diceroll <= 41) Or (Diceroll >= 45 And Diceroll <= 50) Then
                        If multiplerandom2 <= 50 Then
                            ' Example: a home roll of 72 at hlevel 2 misses the first list and
                            ' every earlier group. It reaches this group, and with multiplerandom2
                            ' 20 it becomes 69.
                            Diceroll = 69
                        End If
                    End If
                Case 3 To 30
                    ' At hlevel 3 to 30 the home side gets +20. A home shooter at twopercentage 40
                    ' facing Dpercentage 5 then makes on a Diceroll2 of 55 or less.
                    levelshotmodifier = 20
                    If (Diceroll >= 81 And Diceroll <= 86) Or (Diceroll >= 76 And Diceroll <= 77) Or (Diceroll >= 70 And Diceroll <= 71) Or (Diceroll >= 43 And Diceroll <= 44) Or (Diceroll >= 36 And Diceroll <= 37) Or (Diceroll >= 93 And Diceroll <= 98) Or (Vdefense.SelectedIndex = 1 And (Diceroll = 11 Or Diceroll = 22 Or Diceroll = 33 Or Diceroll = 44 Or Diceroll = 55 Or Diceroll = 66 Or Diceroll = 77 Or Diceroll = 88 Or Diceroll = 99 Or Diceroll = 100)) Then
                        If multiplerandom2 <= 90 Then
                            Diceroll = 69
                        End If
                    ElseIf Diceroll >= 13 And Diceroll <= 18 Then
                        If multiplerandom2 <= 90 Then
                            Diceroll = 75
                        End If
                    ElseIf (Diceroll >= 19 And Diceroll <= 24) Or Diceroll = 43 Or Diceroll = 44 Then
                        If multiplerandom2 <= 90 Then
                            Diceroll = 42
                        End If
                    ElseIf Diceroll >= 25 And Diceroll <= 38 Then
                        If multiplerandom2 <= 90 Then
                            Diceroll = 35
                        End If
                    ElseIf Diceroll >= 54 And Diceroll <= 67 Then
                        If multiplerandom2 <= 90 Then
                            Diceroll = 52
                        End If
                    ElseIf (Diceroll >= 1 And Diceroll <= 12) Or (Diceroll >= 70 And Diceroll <= 74) Or (Diceroll >= 76 And Diceroll <= 80) Or (Diceroll >= 38 And Diceroll <= 41) Or (Diceroll >= 45 And Diceroll <= 50) Then
                        If multiplerandom2 <= 90 Then
                            Diceroll = 69
                        End If
                    End If
            End Select
        End If
        ' The roll, possibly adjusted above, picks exactly one outcome. A value that matches no
        ' case (0, below -1, or above 111) runs nothing: no clock is taken and no text is written.
        Select Case Diceroll
            ' -1 comes only from the lowest level band. It is handled like 83-86: a steal that
            ' costs slow_turnover seconds and is passed to FCSB.
            Case -1
                time = time - slow_turnover
                ' f counts rows 0 to 11 and the loop stops at 12, so both team grids must have at
                ' least 12 rows.
                Dim f As Integer = 0
                f = 0
                ' Rows 0-11 are the roster, and a row with a position in column 3 is on the floor.
                ' Every on-floor player is charged the same seconds. Shown minutes are rounded up:
                ' 61 seconds shows 2, 120 shows 2, and 121 shows 3.
                While f <> 12
                    If Visitorteam(3, f).Value <> "" Then
                        ' Both teams' on-floor players are charged in the same pass, whichever
                        ' side has the ball.
                        vseconds(f) = vseconds(f) + slow_turnover
                        ' vseconds keeps the exact total, and only vminutes and the column 0 cell
                        ' are rounded up. So rounding never builds up over possessions.
                        vminutes(f) = Math.Ceiling(vseconds(f) / 60)
                        Visitorstats(0, f).Value = vminutes(f)
                    End If
                    If Hometeam(3, f).Value <> "" Then
                        hseconds(f) = hseconds(f) + slow_turnover
                        hminutes(f) = Math.Ceiling(hseconds(f) / 60)
                        Homestats(0, f).Value = hminutes(f)
                    End If
                    f = f + 1
                End While
                ' time and every player's seconds are updated before clockadjust is called.
                clockadjust()
                ' FCSB is called with no arguments. The kind of event reaches it only through
                ' FCSBid, so this assignment must come first.
                FCSBid = "steal"
                FCSB()
            ' Rolls 1-6: a two-point jumper from the PG slot.
            Case 1 To 6
                If vballboard.Visible = True Then
                    ' i and shooter are reset so the search starts at row 0 and its While test
                    ' first sees an empty name.
                    i = 0
                    shooter = ""
                    ' Stops at the first row with PG in column 3; a point guard must be on the
                    ' floor for the search to end.
                    While shooter = ""
                        If Visitorteam(3, i).Value = "PG" Then
                            ' Setting shooter ends the loop. The first PG row is used even if
                            ' later rows are also marked PG.
                            shooter = Visitorteam(1, i).Value
                            ' twopercentage starts from the shooter's vhistory column 0.
                            twopercentage = CInt(vhistory(0, i).Value)
                            ' A player listed as F or C in column 0 who plays the PG slot shoots
                            ' at a flat 20 instead of his rating.
                            If Visitorteam(0, i).Value = "F" Or Visitorteam(0, i).Value = "C" Then
                                ' Example: a player listed C and rated 50, playing the PG slot,
                                ' shoots at 20. If his minutes cell is red he drops to 10.
                                twopercentage = 20
                            End If
                            ' This runs after the flat 20, so a player out of position can fall to
                            ' 10. The percentage is halved when the minutes cell is red or the
                            ' points cell is aqua. Otherwise it loses 10 when points are above
                            ' column 2. Example: 48 becomes 24 when aqua, and 38 when points
                            ' merely pass column 2.
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    ' i still holds the shooter's row here. Without this reset, the defender
                    ' search would start at that row and skip every row above it.
                    i = 0
                    defender = ""
                    While defender = ""
                        ' In VB And binds tighter than Or, so this reads (PG and roll 1-3) or (SG
                        ' and roll 4-6). The point guard defends half the rolls and the shooting
                        ' guard the other half. The matching player must be on the floor, or the
                        ' search never stops on a row.
                        If Hometeam(3, i).Value = "PG" And Diceroll <= 3 Or Hometeam(3, i).Value = "SG" And Diceroll >= 4 Then
                            defender = Hometeam(1, i).Value
                            ' Dpercentage comes from the defender's history column 6 and is
                            ' subtracted in the shot test.
                            Dpercentage = hhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                Else
                    ' Home offense, the mirror of the visitor search: the shooter comes from
                    ' Hometeam and hhistory, and the defender from Visitorteam and vhistory.
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Hometeam(3, i).Value = "PG" Then
                            shooter = Hometeam(1, i).Value
                            ' Example: a home PG rated 44, whose points are above column 2 but
                            ' whose cells are neither red nor aqua, shoots at 34 before the level
                            ' and defence adjustments.
                            twopercentage = CInt(hhistory(0, i).Value)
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
                    defender = ""
                    While defender = ""
                        ' PG guards rolls 1-3 and SG guards rolls 4-6, with the same And-before-Or
                        ' reading as the visitor side.
                        If Visitorteam(3, i).Value = "PG" And Diceroll <= 3 Or Visitorteam(3, i).Value = "SG" And Diceroll >= 4 Then
                            defender = Visitorteam(1, i).Value
                            Dpercentage = vhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                End If
                ' Three texts (pxprandom 1-3). The solo texts are used when the ball handler is
                ' already the chosen shooter; otherwise the ball handler passes to him.
                If ballhandler = shooter Then
                    ' Dice.Next(1, 4) returns 1-3, so each of the three texts comes up a third of
                    ' the time.
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " slows things down, hesitates, and fires a jumper over " & defender & "..."
                        Case 2
                            pxp.Text = shooter & " holds the ball and waits, then drives and shoots over " & defender & "..."
                        Case 3
                            pxp.Text = shooter & " slows down the tempo, then fires over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            ' Texts 1 and 3 leave ballhandler as the passer.
                            pxp.Text = ballhandler & " waits and passes to " & shooter & ", who fires a shot over " & defender & "..."
                        Case 2
                            pxp.Text = ballhandler & " slows things down, then feeds " & shooter & ", who shoots a jumper over " & defender & "..."
                            ' Only the second pass text hands the ball to the shooter. From here
                            ' on ballhandler equals shooter for anything that reads it, and the
                            ' dunk cases use exactly that test to withhold an assist.
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " waits, looks, and passes to " & shooter & ", who shoots against " & defender & "..."
                    End Select
                End If
                ' A slow-down jumper costs slow_setup seconds. They are charged before the shot is
                ' resolved, whether it goes in or not.
                time = time - slow_setup
                Dim f As Integer = 0
                f = 0
                While f <> 12
                    If Visitorteam(3, f).Value <> "" Then
                        vseconds(f) = vseconds(f) + slow_setup
                        vminutes(f) = Math.Ceiling(vseconds(f) / 60)
                        Visitorstats(0, f).Value = vminutes(f)
                    End If
                    If Hometeam(3, f).Value <> "" Then
                        hseconds(f) = hseconds(f) + slow_setup
                        hminutes(f) = Math.Ceiling(hseconds(f) / 60)
                        Homestats(0, f).Value = hminutes(f)
                    End If
                    f = f + 1
                End While
                ' clockadjust is called before the make test. Whatever it does is therefore
                ' already done by the time checkrebound runs on a miss.
                clockadjust()
                ' Example: twopercentage 48, level 2 (+10) and Dpercentage 6 give a make when
                ' Diceroll2 is 52 or less. A negative level can push the threshold below any roll.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    ' A jumper make only sets SoundIs; this branch does not call play_sound. The
                    ' dunk cases call it at once.
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            ' shotresolutionpxp holds the result text separately from pxp.Text,
                            ' which keeps the shot description written above.
                            shotresolutionpxp = "It's GOOD! A nice shot from " & shooter & "..."
                        Case 2
                            shotresolutionpxp = "It's GOOD! " & shooter & " with the nice shot..."
                        Case 3
                            shotresolutionpxp = "It's GOOD! " & shooter & " hits the shot..."
                    End Select
                    ' Points are not booked in this case. The make is left in these flags: 2
                    ' points, FG made and attempted, 2 extra seconds, possession to flip, and the
                    ' ball handler to clear.
                    FGmade = 1
                    FGAresult = 1
                    shotpointresults = 2
                    extratimeremoved = 2
                    possessionflip = True
                    shotresult = True
                    ' clearballhandler is set only on a make. A miss leaves it unchanged.
                    clearballhandler = True
                Else
                    ' A miss records the attempt and the 2 extra seconds, and calls checkrebound
                    ' before shotresult is set.
                    FGAresult = 1
                    extratimeremoved = 2
                    ' On a miss, possessionflip is not set here. checkrebound runs with FGAresult
                    ' and extratimeremoved already in place.
                    checkrebound()
                    shotresult = True
                End If
            ' Rolls 7-12: a two-point jumper from the SG slot.
            Case 7 To 12
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "SG" Then
                            shooter = Visitorteam(1, i).Value
                            ' Every two-point case reads twopercentage from history column 0,
                            ' whatever the slot. The slot only decides who shoots and which
                            ' out-of-role rule applies.
                            twopercentage = CInt(vhistory(0, i).Value)
                            ' In the SG slot an F keeps his rating; only a C drops to the flat 20.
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
                    defender = ""
                    While defender = ""
                        ' SG defends rolls 7-9 and PG defends 10-12.
                        If Hometeam(3, i).Value = "SG" And Diceroll <= 9 Or Hometeam(3, i).Value = "PG" And Diceroll >= 10 Then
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
                        If Hometeam(3, i).Value = "SG" Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            ' Example: a home C rated 45 in the SG slot shoots at 20. If his
                            ' points cell is aqua he shoots at 10.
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
                    defender = ""
                    While defender = ""
                        ' Home offense: the visitor SG defends 7-9 and the visitor PG defends
                        ' 10-12.
                        If Visitorteam(3, i).Value = "SG" And Diceroll <= 9 Or Visitorteam(3, i).Value = "PG" And Diceroll >= 10 Then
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
                            pxp.Text = shooter & " slows the tempo, then dribbles and shoots over " & defender & "..."
                        Case 2
                            pxp.Text = shooter & " operates slowly, working on " & defender & "... He fires a shot..."
                        Case 3
                            pxp.Text = shooter & " works slowly, now drives in and shoots on " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " holds, then passes to " & shooter & " who rises and fires over " & defender & "..."
                        Case 2
                            pxp.Text = ballhandler & " slows things down, dishing to " & shooter & ", who fires a shot against " & defender & "..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " passes to " & shooter & ", who waits... then drives and shoots on " & defender & "..."
                    End Select
                End If
                time = time - slow_setup
                ' A local declared inside a Case is scoped to that Case. That is why the same
                ' names (f, g, e, d, p, highest, useitem) can be declared again in later cases
                ' without clashing.
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                ' Same test as the PG jumper: twopercentage plus levelshotmodifier minus
                ' Dpercentage.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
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
            ' Rolls 13-18: small-forward jumper. Any listed position may play SF at his full
            ' rating; there is no flat-20 override here.
            Case 13 To 18
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "SF" Then
                            shooter = Visitorteam(1, i).Value
                            ' For the SF slot only the minutes, aqua and points adjustments change
                            ' twopercentage; there is no flat-20 rule.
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
                    defender = ""
                    While defender = ""
                        ' SF defends rolls 13-15 and PF defends 16-18.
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
                    i = 0
                    defender = ""
                    While defender = ""
                        ' Home offense: the visitor SF defends 13-15 and the visitor PF defends
                        ' 16-18.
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
                            pxp.Text = shooter & " slowly works on " & defender & ", dribbling hard in and shooting..."
                        Case 2
                            pxp.Text = shooter & " holds the ball, guarded by " & defender & "... now " & shooter & " puts up a shot..."
                        Case 3
                            pxp.Text = shooter & " waits, checks the shot clock, then drives and shoots over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " passes to " & shooter & ", who looks, holds, and fires over " & defender & "..."
                        Case 2
                            pxp.Text = ballhandler & " passes to " & shooter & ", who slows things down before shooting on " & defender & "..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " sends the ball to " & shooter & ", who slowly turns and shoots against " & defender & "..."
                    End Select
                End If
                time = time - slow_setup
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                ' Example: an SF at twopercentage 40, level 0 and Dpercentage 8 makes on a
                ' Diceroll2 of 32 or less.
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
            ' Rolls 19-24: a two-point jumper from the PF slot.
            Case 19 To 24
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "PF" Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            ' A G playing the PF slot shoots at the flat 20; F and C keep their
                            ' rating.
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
                    defender = ""
                    While defender = ""
                        ' PF defends rolls 19-21 and C defends 22-24.
                        If Hometeam(3, i).Value = "PF" And Diceroll <= 21 Or Hometeam(3, i).Value = "C" And Diceroll >= 22 Then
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
                            ' Example: a home G rated 47 in the PF slot shoots at 20, or at 10 if
                            ' his minutes cell is red.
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
                    defender = ""
                    While defender = ""
                        ' Home offense: the visitor PF defends 19-21 and the visitor C defends
                        ' 22-24.
                        If Visitorteam(3, i).Value = "PF" And Diceroll <= 21 Or Visitorteam(3, i).Value = "C" And Diceroll >= 22 Then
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
                            pxp.Text = shooter & " holds, slowing things down... now " & shooter & "  drives in and fires a shot against " & defender & "..."
                        Case 2
                            pxp.Text = shooter & " checks the clock, then goes inside hard and shoots on " & defender & "..."
                        Case 3
                            pxp.Text = shooter & " drives in, waits, looks, then shoots over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " throws it in to " & shooter & ", who looks, checks the clock, and shoots a jumper over " & defender & "..."
                        Case 2
                            pxp.Text = ballhandler & " dishes inside to " & shooter & ", who slowly backs in on " & defender & " and shoots..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " sends the ball inside to " & shooter & ", who waits, then backs in on " & defender & " and shoots..."
                    End Select
                End If
                time = time - slow_setup
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                ' Example: a PF at 46, level -1 (minus 10) and Dpercentage 10 makes on a Diceroll2
                ' of 26 or less.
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
            ' Rolls 25-30: a two-point jumper from the C slot.
            Case 25 To 30
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "C" Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            ' A G playing center shoots at the flat 20.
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
                    defender = ""
                    While defender = ""
                        ' C defends rolls 25-27 and SF defends 28-30.
                        If Hometeam(3, i).Value = "C" And Diceroll <= 27 Or Hometeam(3, i).Value = "SF" And Diceroll >= 28 Then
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
                        ' Example: a home C rated 52 whose points are above his column 2 value
                        ' shoots at 42.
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
                    defender = ""
                    While defender = ""
                        ' Home offense: the visitor C defends 25-27 and the visitor SF defends
                        ' 28-30.
                        If Visitorteam(3, i).Value = "C" And Diceroll <= 27 Or Visitorteam(3, i).Value = "SF" And Diceroll >= 28 Then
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
                            pxp.Text = shooter & " rumbles in slowly, looks, then fires a jumper over " & defender & "..."
                        Case 2
                            pxp.Text = shooter & " waits, then forces the ball in against " & defender & " and puts up a shot..."
                        Case 3
                            pxp.Text = shooter & " patiently waits, then drives hard and shoots on " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " passes to " & shooter & ", who patiently waits, then puts up a shot over " & defender & "..."
                        Case 2
                            pxp.Text = ballhandler & " passes down inside to " & shooter & ", who slows things down against " & defender & ", then shoots..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " watches the shot clock tick down, then sends the ball deep to " & shooter & ", who drives on " & defender & " and puts up a shot..."
                    End Select
                End If
                time = time - slow_setup
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                ' Example: a center at 50, level 3 (+20) and Dpercentage 12 makes on a Diceroll2
                ' of 58 or less.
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
            ' Rolls 31-34: the center shoots again, but here the PF always guards him.
            Case 31 To 34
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
                    defender = ""
                    While defender = ""
                        ' The defender here does not depend on the roll; the first on-floor PF is
                        ' taken.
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
                    defender = ""
                    While defender = ""
                        ' On home offense, the first visitor PG guards the home center whatever
                        ' the roll.
                        If Visitorteam(3, i).Value = "PF" Then
                            defender = Visitorteam(1, i).Value
                            Dpercentage = vhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                End If
                ' These are the same texts as for rolls 25-30; only the defender rule differs.
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " rumbles in slowly, looks, then fires a jumper over " & defender & "..."
                        Case 2
                            pxp.Text = shooter & " waits, then forces the ball in against " & defender & " and puts up a shot..."
                        Case 3
                            pxp.Text = shooter & " patiently waits, then drives hard and shoots on " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " passes to " & shooter & ", who patiently waits, then puts up a shot over " & defender & "..."
                        Case 2
                            pxp.Text = ballhandler & " passes down inside to " & shooter & ", who slows things down against " & defender & ", then shoots..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " watches the shot clock tick down, then sends the ball deep to " & shooter & ", who drives on " & defender & " and puts up a shot..."
                    End Select
                End If
                time = time - slow_setup
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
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
            ' Roll 35: center dunk. It always scores, so the sound is played as soon as the case
            ' is chosen, before any text or stats.
            Case 35
                SoundIs = "dunk"
                play_sound()
                ' The shooter is found by slot as for a jumper. No defender is picked; defender
                ' stays empty, and none of the dunk texts use it.
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "C" Then
                            shooter = Visitorteam(1, i).Value
                            ' twopercentage is worked out as for a jumper, but no dunk case tests
                            ' it, and the case resets it to 0 at the end.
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
                            pxp.Text = shooter & " slows things down, then turns, drives, and JAMS it home!"
                        Case 2
                            pxp.Text = shooter & " waits for the shot clock to wind down, then drives and SLAMS home the finish!"
                        Case 3
                            pxp.Text = shooter & " patiently waits, then drives and POWERS home the slam dunk!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " waits, then dishes inside to " & shooter & ", who SLAMS it home!"
                        Case 2
                            pxp.Text = ballhandler & " passes inside to " & shooter & ", who waits, looks, turns, and DUNKS it home!"
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " moves the ball inside to " & shooter & ", who waits, sees an opening, and HAMMERS home the dunk!"
                    End Select
                End If
                ' A dunk is never tested against Diceroll2. It is booked as made further down, and
                ' Diceroll2 is zeroed.
                Diceroll2 = 0
                ' Dunks cost slow_max seconds instead of slow_setup.
                time = time - slow_max
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_max
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_max
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                ' useitem is only a stop flag for the row search. It turns "good" when the
                ' shooter's row is found and is emptied again straight after.
                Dim useitem As String
                useitem = ""
                Dim e As Integer
                e = 0
                If vballboard.Visible = True Then
                    useitem = ""
                    e = 0
                    ' Finds the shooter's row by name for the stat arrays; the name must be in
                    ' column 1.
                    While useitem = ""
                        ' e ends as the shooter's row, which indexes vpoints, vFGA, vFGM and the
                        ' Visitorstats cells below. If two rows share the shooter's name, the
                        ' first one is credited.
                        If Visitorteam(1, e).Value = shooter Then
                            useitem = "good"
                        Else
                            e = e + 1
                        End If
                    End While
                    useitem = ""
                    ' The team score, player points, attempts and makes move together: +2, +2, +1
                    ' and +1.
                    vscore = vscore + 2
                    ' Refresh makes the label repaint at once, so the new score shows before the
                    ' method finishes.
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    ' Example: a player at 14 points and 5-9 shooting ends at 16 points and 6-10.
                    vpoints(e) = vpoints(e) + 2
                    vFGA(e) = vFGA(e) + 1
                    vFGM(e) = vFGM(e) + 1
                    Visitorstats(10, e).Value = vpoints(e)
                    ' Gold marks points above the column 2 value; aqua marks points at least twice
                    ' that value. The aqua test runs second, so it wins when both hold. Example:
                    ' column 2 of 10 gives gold at 11 points and aqua at 20. An aqua points cell
                    ' halves this player's shooting percentage in every later shot case.
                    If Visitorstats(10, e).Value > Visitorteam(2, e).Value Then
                        Visitorstats(10, e).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, e).Value >= Visitorteam(2, e).Value * 2 Then
                        Visitorstats(10, e).Style.ForeColor = Color.Aqua
                    End If
                    ' Field goals are shown as made-attempted, for example "6-11".
                    Visitorstats(1, e).Value = vFGM(e) & "-" & vFGA(e)
                    ' The passer gets an assist only while ballhandler still differs from shooter.
                    ' The second pass text already set them equal, so that variant of the dunk
                    ' credits no assist.
                    If ballhandler <> shooter Then
                        Dim r As Integer = 0
                        Dim resultis As String = ""
                        r = 0
                        resultis = ""
                        While resultis = ""
                            ' The passer's row is found by name; ballhandler must be in column 1.
                            If Visitorteam(1, r).Value = ballhandler Then
                                resultis = "good"
                            Else
                                r = r + 1
                            End If
                        End While
                        resultis = ""
                        ' r is the passer's row, so the assist goes into vAST and the column 5
                        ' cell of that row, not the shooter's.
                        vAST(r) = vAST(r) + 1
                        Visitorstats(5, r).Value = vAST(r)
                    End If
                    Visitorstats.Refresh()
                Else
                    useitem = ""
                    e = 0
                    While useitem = ""
                        If Hometeam(1, e).Value = shooter Then
                            useitem = "good"
                        Else
                            e = e + 1
                        End If
                    End While
                    useitem = ""
                    ' The home side books the dunk the same way: +2 to the score and points, and
                    ' +1 attempt and +1 make.
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(e) = hpoints(e) + 2
                    hFGA(e) = hFGA(e) + 1
                    hFGM(e) = hFGM(e) + 1
                    Homestats(10, e).Value = hpoints(e)
                    ' Example: a home column 2 value of 8 gives gold at 9 points and aqua at 16.
                    ' At 16 both tests pass, and aqua is what stays.
                    If Homestats(10, e).Value > Hometeam(2, e).Value Then
                        Homestats(10, e).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, e).Value >= Hometeam(2, e).Value * 2 Then
                        Homestats(10, e).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, e).Value = hFGM(e) & "-" & hFGA(e)
                    If ballhandler <> shooter Then
                        Dim r As Integer = 0
                        Dim resultis As String = ""
                        r = 0
                        resultis = ""
                        While resultis = ""
                            If Hometeam(1, r).Value = ballhandler Then
                                resultis = "good"
                            Else
                                r = r + 1
                            End If
                        End While
                        resultis = ""
                        hAST(r) = hAST(r) + 1
                        Homestats(5, r).Value = hAST(r)
                    End If
                    Homestats.Refresh()
                End If
                ' Both grids are refreshed again, whichever team scored.
                Visitorstats.Refresh()
                Homestats.Refresh()
                ' The scoring above reads vballboard to choose the team, so the ball is handed
                ' over only after it. ballhandler is cleared because the new possession has no
                ' handler yet.
                ballhandler = ""
                If vballboard.Visible = True Then
                    vballboard.Visible = False
                    hballboard.Visible = True
                Else
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If
                ' The dunk is fully booked here, so every per-shot flag goes back to its idle
                ' value rather than being set as the jumper cases do.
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
            ' Block rolls cost slow_setup seconds and are passed to FCSB as "blocki". The same
            ' happens for 43-44, 70-71, 76-77 and 93-95.
            Case 36 To 37
                time = time - slow_setup
                Dim p As Integer = 0
                p = 0
                While p <> 12
                    If Visitorteam(3, p).Value <> "" Then
                        vseconds(p) = vseconds(p) + slow_setup
                        vminutes(p) = Math.Ceiling(vseconds(p) / 60)
                        Visitorstats(0, p).Value = vminutes(p)
                    End If
                    If Hometeam(3, p).Value <> "" Then
                        hseconds(p) = hseconds(p) + slow_setup
                        hminutes(p) = Math.Ceiling(hseconds(p) / 60)
                        Homestats(0, p).Value = hminutes(p)
                    End If
                    p = p + 1
                End While
                clockadjust()
                ' FCSBid is set after clockadjust, so FCSB runs with time and players' seconds
                ' already reduced.
                FCSBid = "blocki"
                FCSB()
            Case 38 To 41
                ' The shooter is the on-floor player with the highest column 2 value, read as
                ' Decimal. The test is strictly greater, so the earliest row wins a tie. If no
                ' on-floor value is above 0, shooter stays empty.
                Dim highest As Decimal = 0.0
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    ' Unlike the slot searches, this loop always walks all 12 rows. Example:
                    ' on-floor column 2 values of 12, 18, 18 and 9 in rows 0-3 pick row 1. Row 2
                    ' ties at 18 and does not replace it.
                    While i <> 12
                        ' In VB, And evaluates both sides. So CDec runs on column 2 of every row,
                        ' on the floor or not, and each of those cells must convert to a number.
                        If Visitorteam(3, i).Value <> "" And CDec(Visitorteam(2, i).Value) > highest Then
                            shooter = Visitorteam(1, i).Value
                            ' twopercentage is overwritten each time a new leader is found, so it
                            ' ends as the final leader's figure.
                            twopercentage = CInt(vhistory(0, i).Value)
                            ' Flat 20 for a player outside his listed role: F or C at PG, C at SG,
                            ' or G at PF or C. Matching roles and any SF keep their rating.
                            If Visitorteam(0, i).Value = "F" And Visitorteam(3, i).Value = "PG" Or Visitorteam(0, i).Value = "C" And Visitorteam(3, i).Value = "PG" Or Visitorteam(0, i).Value = "C" And Visitorteam(3, i).Value = "SG" Or Visitorteam(0, i).Value = "G" And Visitorteam(3, i).Value = "PF" Or Visitorteam(0, i).Value = "G" And Visitorteam(3, i).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            ' highest keeps the raw column 2 value, not the adjusted
                            ' twopercentage. Later rows are therefore compared on ratings alone.
                            highest = Visitorteam(2, i).Value
                        End If
                        i = i + 1
                    End While
                    i = 0
                    highest = 0.0
                    defender = ""
                    While defender = ""
                        ' Rolls 38-41 are always defended by the SG, whoever shoots.
                        If Hometeam(3, i).Value = "SG" Then
                            defender = Hometeam(1, i).Value
                            Dpercentage = hhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                Else
                    i = 0
                    shooter = ""
                    While i <> 12
                        ' Example: home on-floor column 2 values of 9.5 and 9 make the 9.5 player
                        ' the shooter, because CDec keeps the fraction.
                        If Hometeam(3, i).Value <> "" And CDec(Hometeam(2, i).Value) > highest Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Hometeam(0, i).Value = "F" And Hometeam(3, i).Value = "PG" Or Hometeam(0, i).Value = "C" And Hometeam(3, i).Value = "PG" Or Hometeam(0, i).Value = "C" And Hometeam(3, i).Value = "SG" Or Hometeam(0, i).Value = "G" And Hometeam(3, i).Value = "PF" Or Hometeam(0, i).Value = "G" And Hometeam(3, i).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            highest = Hometeam(2, i).Value
                        End If
                        i = i + 1
                    End While
                    i = 0
                    highest = 0.0
                    defender = ""
                    While defender = ""
                        ' Home offense: the visitor SG defends.
                        If Visitorteam(3, i).Value = "SG" Then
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
                            pxp.Text = shooter & " slows things down, hesitates, and fires a jumper over " & defender & "..."
                        Case 2
                            pxp.Text = shooter & " holds the ball and waits, then drives and shoots over " & defender & "..."
                        Case 3
                            pxp.Text = shooter & " slows down the tempo, then fires over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " waits and passes to " & shooter & ", who fires a shot over " & defender & "..."
                        Case 2
                            pxp.Text = ballhandler & " slows things down, then feeds " & shooter & ", who shoots a jumper over " & defender & "..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " waits, looks, and passes to " & shooter & ", who shoots against " & defender & "..."
                    End Select
                End If
                time = time - slow_setup
                Dim p As Integer = 0
                p = 0
                While p <> 12
                    If Visitorteam(3, p).Value <> "" Then
                        vseconds(p) = vseconds(p) + slow_setup
                        vminutes(p) = Math.Ceiling(vseconds(p) / 60)
                        Visitorstats(0, p).Value = vminutes(p)
                    End If
                    If Hometeam(3, p).Value <> "" Then
                        hseconds(p) = hseconds(p) + slow_setup
                        hminutes(p) = Math.Ceiling(hseconds(p) / 60)
                        Homestats(0, p).Value = hminutes(p)
                    End If
                    p = p + 1
                End While
                clockadjust()
                ' Same two-point test as the other jumpers, against the leader's adjusted
                ' twopercentage.
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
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
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Roll 42: power-forward dunk, booked the same way as the center dunk at 35.
            Case 42
                SoundIs = "dunk"
                play_sound()
                ' The 42 dunk uses the same PF search and G-at-PF rule as rolls 19-24, but it
                ' picks no defender.
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "PF" Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            ' A G at PF gets the flat 20 here as well.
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
                    i = 0
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " slows things down, then splits the defense and JAMS it home!"
                        Case 2
                            pxp.Text = shooter & " backs in on the defense as the shot clock ticks down, then SLAMS home the finish!"
                        Case 3
                            pxp.Text = shooter & " patiently holds, then turns and powers home the SLAM dunk!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " dishes inside to " & shooter & ", who slows things down, then penetrates and JAMS!"
                        Case 2
                            pxp.Text = ballhandler & " passes inside to " & shooter & ", who holds, looks, turns, and DUNKS it!"
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " slows things down, then lobs the ball inside to " & shooter & ", who HAMMERS home the dunk!"
                    End Select
                End If
                Diceroll2 = 0
                ' Charged at slow_max like every dunk.
                time = time - slow_max
                ' Here e counts the minutes loop and d finds the shooter's row. This is the
                ' reverse of the 35 dunk, where g counts and e finds the row.
                Dim e As Integer
                e = 0
                e = 0
                While e <> 12
                    If Visitorteam(3, e).Value <> "" Then
                        vseconds(e) = vseconds(e) + slow_max
                        vminutes(e) = Math.Ceiling(vseconds(e) / 60)
                        Visitorstats(0, e).Value = vminutes(e)
                    End If
                    If Hometeam(3, e).Value <> "" Then
                        hseconds(e) = hseconds(e) + slow_max
                        hminutes(e) = Math.Ceiling(hseconds(e) / 60)
                        Homestats(0, e).Value = hminutes(e)
                    End If
                    e = e + 1
                End While
                clockadjust()
                Dim useitem As String
                useitem = ""
                Dim d As Integer
                d = 0
                If vballboard.Visible = True Then
                    useitem = ""
                    d = 0
                    ' d ends as the PF's row, so the name found by the slot search must appear in
                    ' column 1.
                    While useitem = ""
                        If Visitorteam(1, d).Value = shooter Then
                            useitem = "good"
                        Else
                            d = d + 1
                        End If
                    End While
                    useitem = ""
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(d) = vpoints(d) + 2
                    vFGA(d) = vFGA(d) + 1
                    vFGM(d) = vFGM(d) + 1
                    Visitorstats(10, d).Value = vpoints(d)
                    If Visitorstats(10, d).Value > Visitorteam(2, d).Value Then
                        Visitorstats(10, d).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, d).Value >= Visitorteam(2, d).Value * 2 Then
                        Visitorstats(10, d).Style.ForeColor = Color.Aqua
                    End If
                    Visitorstats(1, d).Value = vFGM(d) & "-" & vFGA(d)
                    ' As in the 35 dunk, the second pass text leaves ballhandler equal to shooter,
                    ' so no assist is credited for it.
                    If ballhandler <> shooter Then
                        Dim r As Integer = 0
                        Dim resultis As String = ""
                        r = 0
                        resultis = ""
                        While resultis = ""
                            If Visitorteam(1, r).Value = ballhandler Then
                                resultis = "good"
                            Else
                                r = r + 1
                            End If
                        End While
                        resultis = ""
                        vAST(r) = vAST(r) + 1
                        Visitorstats(5, r).Value = vAST(r)
                    End If
                    Visitorstats.Refresh()
                Else
                    useitem = ""
                    d = 0
                    While useitem = ""
                        If Hometeam(1, d).Value = shooter Then
                            useitem = "good"
                        Else
                            d = d + 1
                        End If
                    End While
                    useitem = ""
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(d) = hpoints(d) + 2
                    hFGA(d) = hFGA(d) + 1
                    hFGM(d) = hFGM(d) + 1
                    Homestats(10, d).Value = hpoints(d)
                    If Homestats(10, d).Value > Hometeam(2, d).Value Then
                        Homestats(10, d).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, d).Value >= Hometeam(2, d).Value * 2 Then
                        Homestats(10, d).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, d).Value = hFGM(d) & "-" & hFGA(d)
                    If ballhandler <> shooter Then
                        Dim r As Integer = 0
                        Dim resultis As String = ""
                        r = 0
                        resultis = ""
                        While resultis = ""
                            If Hometeam(1, r).Value = ballhandler Then
                                resultis = "good"
                            Else
                                r = r + 1
                            End If
                        End While
                        resultis = ""
                        hAST(r) = hAST(r) + 1
                        Homestats(5, r).Value = hAST(r)
                    End If
                    Homestats.Refresh()
                End If
                Visitorstats.Refresh()
                Homestats.Refresh()
                ballhandler = ""
                ' The ball is handed over only after the scoring above has used vballboard to
                ' choose the team.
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
            ' At level 1 and above, these rolls may already have been moved to 69 before they
            ' reach this case.
            Case 43 To 44
                time = time - slow_setup
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                FCSBid = "blocki"
                FCSB()
            ' Rolls 45-47: a jumper by the top-rated on-floor player, using the same leader search
            ' as rolls 38-41.
            Case 45 To 47
                Dim highest As Decimal = 0.0
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While i <> 12
                        If Visitorteam(3, i).Value <> "" And CDec(Visitorteam(2, i).Value) > highest Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            If Visitorteam(0, i).Value = "F" And Visitorteam(3, i).Value = "PG" Or Visitorteam(0, i).Value = "C" And Visitorteam(3, i).Value = "PG" Or Visitorteam(0, i).Value = "C" And Visitorteam(3, i).Value = "SG" Or Visitorteam(0, i).Value = "G" And Visitorteam(3, i).Value = "PF" Or Visitorteam(0, i).Value = "G" And Visitorteam(3, i).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            highest = Visitorteam(2, i).Value
                        End If
                        i = i + 1
                    End While
                    i = 0
                    highest = 0.0
                    defender = ""
                    While defender = ""
                        ' Rolls 45-47: the top-rated player shoots and the PF defends.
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
                    While i <> 12
                        If Hometeam(3, i).Value <> "" And CDec(Hometeam(2, i).Value) > highest Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Hometeam(0, i).Value = "F" And Hometeam(3, i).Value = "PG" Or Hometeam(0, i).Value = "C" And Hometeam(3, i).Value = "PG" Or Hometeam(0, i).Value = "C" And Hometeam(3, i).Value = "SG" Or Hometeam(0, i).Value = "G" And Hometeam(3, i).Value = "PF" Or Hometeam(0, i).Value = "G" And Hometeam(3, i).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            highest = Hometeam(2, i).Value
                        End If
                        i = i + 1
                    End While
                    i = 0
                    highest = 0.0
                    defender = ""
                    While defender = ""
                        ' Home offense: the visitor PF defends.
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
                            pxp.Text = shooter & " slows things down, hesitates, and fires a jumper over " & defender & "..."
                        Case 2
                            pxp.Text = shooter & " holds the ball and waits, then drives and shoots over " & defender & "..."
                        Case 3
                            pxp.Text = shooter & " slows down the tempo, then fires over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " waits and passes to " & shooter & ", who fires a shot over " & defender & "..."
                        Case 2
                            pxp.Text = ballhandler & " slows things down, then feeds " & shooter & ", who shoots a jumper over " & defender & "..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " waits, looks, and passes to " & shooter & ", who shoots against " & defender & "..."
                    End Select
                End If
                time = time - slow_setup
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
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
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Rolls 48-50: only the defender slot differs from rolls 38-41 and 45-47. The leader
            ' search, texts and make test are the same.
            Case 48 To 50
                Dim highest As Decimal = 0.0
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While i <> 12
                        If Visitorteam(3, i).Value <> "" And CDec(Visitorteam(2, i).Value) > highest Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            If Visitorteam(0, i).Value = "F" And Visitorteam(3, i).Value = "PG" Or Visitorteam(0, i).Value = "C" And Visitorteam(3, i).Value = "PG" Or Visitorteam(0, i).Value = "C" And Visitorteam(3, i).Value = "SG" Or Visitorteam(0, i).Value = "G" And Visitorteam(3, i).Value = "PF" Or Visitorteam(0, i).Value = "G" And Visitorteam(3, i).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            highest = Visitorteam(2, i).Value
                        End If
                        i = i + 1
                    End While
                    i = 0
                    highest = 0.0
                    defender = ""
                    While defender = ""
                        ' Rolls 48-50: the top-rated player shoots and the C defends.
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
                    While i <> 12
                        If Hometeam(3, i).Value <> "" And CDec(Hometeam(2, i).Value) > highest Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Hometeam(0, i).Value = "F" And Hometeam(3, i).Value = "PG" Or Hometeam(0, i).Value = "C" And Hometeam(3, i).Value = "PG" Or Hometeam(0, i).Value = "C" And Hometeam(3, i).Value = "SG" Or Hometeam(0, i).Value = "G" And Hometeam(3, i).Value = "PF" Or Hometeam(0, i).Value = "G" And Hometeam(3, i).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            highest = Hometeam(2, i).Value
                        End If
                        i = i + 1
                    End While
                    i = 0
                    highest = 0.0
                    defender = ""
                    While defender = ""
                        ' Home offense: the visitor C defends.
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
                            pxp.Text = shooter & " slows things down, hesitates, and fires a jumper over " & defender & "..."
                        Case 2
                            pxp.Text = shooter & " holds the ball and waits, then drives and shoots over " & defender & "..."
                        Case 3
                            pxp.Text = shooter & " slows down the tempo, then fires over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " waits and passes to " & shooter & ", who fires a shot over " & defender & "..."
                        Case 2
                            pxp.Text = ballhandler & " slows things down, then feeds " & shooter & ", who shoots a jumper over " & defender & "..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " waits, looks, and passes to " & shooter & ", who shoots against " & defender & "..."
                    End Select
                End If
                time = time - slow_setup
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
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
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Rolls 51-53: open three by the best three-point shooter on the floor, measured by
            ' history column 1. The same out-of-role rule as the two-point leader picks applies,
            ' with a flat 20.
            Case 51 To 53
                Dim highest As Decimal = 0.0
                highest = 0.0
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While i <> 12
                        ' The leader is picked on the raw vhistory column 1 value, but highest
                        ' stores the adjusted threepercentge. So each later row is compared with
                        ' the current pick's adjusted figure, not its raw one. Example: row 0
                        ' rates 40 but is aqua, so it is held at 20; row 1 rating 30 then beats it
                        ' and becomes the shooter.
                        If Visitorteam(3, i).Value <> "" And CDec(vhistory(1, i).Value) > highest Then
                            shooter = Visitorteam(1, i).Value
                            ' The three-point cases start threepercentge from history column 1,
                            ' where the two-point cases use column 0.
                            threepercentge = CInt(vhistory(1, i).Value)
                            If Visitorteam(0, i).Value = "F" And Visitorteam(3, i).Value = "PG" Or Visitorteam(0, i).Value = "C" And Visitorteam(3, i).Value = "PG" Or Visitorteam(0, i).Value = "C" And Visitorteam(3, i).Value = "SG" Or Visitorteam(0, i).Value = "G" And Visitorteam(3, i).Value = "PF" Or Visitorteam(0, i).Value = "G" And Visitorteam(3, i).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            highest = threepercentge
                        End If
                        i = i + 1
                    End While
                    i = 0
                    highest = 0.0
                Else
                    i = 0
                    shooter = ""
                    While i <> 12
                        ' Home offense: the same comparison against the adjusted value held in
                        ' highest.
                        If Hometeam(3, i).Value <> "" And CDec(hhistory(1, i).Value) > highest Then
                            shooter = Hometeam(1, i).Value
                            threepercentge = CInt(hhistory(1, i).Value)
                            If Hometeam(0, i).Value = "F" And Hometeam(3, i).Value = "PG" Or Hometeam(0, i).Value = "C" And Hometeam(3, i).Value = "PG" Or Hometeam(0, i).Value = "C" And Hometeam(3, i).Value = "SG" Or Hometeam(0, i).Value = "G" And Hometeam(3, i).Value = "PF" Or Hometeam(0, i).Value = "G" And Hometeam(3, i).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                            highest = threepercentge
                        End If
                        i = i + 1
                    End While
                    i = 0
                    highest = 0.0
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " slows things down, but now has a wide-open three-pointer and takes the shot..."
                        Case 2
                            pxp.Text = shooter & " watches the shot clock tick down, now jacks an un-challenged three..."
                        Case 3
                            pxp.Text = shooter & " slows the tempo down, but ends up in space to put up an open three ball..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " dishes out to " & shooter & ", who holds then shoots an open three..."
                        Case 2
                            pxp.Text = ballhandler & " slows things down, then kicks it out to " & shooter & ", who's wide open for three..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " watches the shot clock carefully, then passes to " & shooter & ", who puts up an open three..."
                    End Select
                End If
                time = time - slow_setup
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                ' An open three has no defender and subtracts no Dpercentage, and it gets a flat
                ' 10 on top. Example: threepercentge 38, level 0, press3modifer 0 gives a make
                ' when Diceroll2 is 48 or less.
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
                    ' A made three sets THREEPA and THREEPM along with FGA and FGM, and
                    ' shotpointresults is 3. As with jumpers, nothing is added to the score in
                    ' this case.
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
                    ' A missed three still records both a field-goal attempt and a three-point
                    ' attempt before checkrebound runs.
                    FGAresult = 1
                    THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Rolls 54-59: contested three by the PG. The lowest level bands send open threes here
            ' as 55 and 58.
            Case 54 To 59
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "PG" Then
                            shooter = Visitorteam(1, i).Value
                            ' Example: a PG rated 38 from three, whose points are above column 2,
                            ' shoots at 28.
                            threepercentge = CInt(vhistory(1, i).Value)
                            ' An F or C playing the PG slot shoots threes at the flat 20.
                            If Visitorteam(0, i).Value = "F" Or Visitorteam(0, i).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                    defender = ""
                    While defender = ""
                        ' PG defends rolls 54-56 and SG defends 57-59.
                        If Hometeam(3, i).Value = "PG" And Diceroll <= 56 Or Hometeam(3, i).Value = "SG" And Diceroll >= 57 Then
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
                        If Hometeam(3, i).Value = "PG" Then
                            shooter = Hometeam(1, i).Value
                            threepercentge = CInt(hhistory(1, i).Value)
                            If Hometeam(0, i).Value = "F" Or Hometeam(0, i).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                    defender = ""
                    While defender = ""
                        ' Home offense: the visitor PG defends 54-56 and the visitor SG defends
                        ' 57-59.
                        If Visitorteam(3, i).Value = "PG" And Diceroll <= 56 Or Visitorteam(3, i).Value = "SG" And Diceroll >= 57 Then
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
                            pxp.Text = shooter & " slows things down, hesitates, and fires a three pointer with " & defender & " in his face..."
                        Case 2
                            pxp.Text = shooter & " holds the ball and waits, guarded closely by " & defender & "... Now " & shooter & " jacks up a three..."
                        Case 3
                            pxp.Text = shooter & " slows down the tempo, then fires a tough three pointer over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " waits and passes to " & shooter & ", who fires a three-pointer over " & defender & "..."
                        Case 2
                            pxp.Text = ballhandler & " slows things down, then feeds " & shooter & ", who shoots a three-ball over " & defender & "..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " waits, looks, and passes to " & shooter & ", who fires a three-pointer with " & defender & " in his face..."
                    End Select
                End If
                time = time - slow_setup
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                ' Contested three: it adds press3modifer like the open three, but subtracts
                ' Dpercentage and gets no +10. Example: 36 + 0 + 0 - 6 gives a make at 30 or less.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            shotresolutionpxp = "It's GOOD! A three-pointer for " & shooter & "..."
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
                    THREEPA = 1
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Rolls 60-67: contested three by the SG. The lowest level bands send open threes here
            ' as 61 and 66.
            Case 60 To 67
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While shooter = ""
                        If Visitorteam(3, i).Value = "SG" Then
                            shooter = Visitorteam(1, i).Value
                            threepercentge = CInt(vhistory(1, i).Value)
                            ' Only a C drops to the flat 20 in the SG three.
                            If Visitorteam(0, i).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                    defender = ""
                    While defender = ""
                        ' PG defends rolls 60-63 and SG defends 64-67.
                        If Hometeam(3, i).Value = "PG" And Diceroll <= 63 Or Hometeam(3, i).Value = "SG" And Diceroll >= 64 Then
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
                        If Hometeam(3, i).Value = "SG" Then
                            shooter = Hometeam(1, i).Value
                            threepercentge = CInt(hhistory(1, i).Value)
                            If Hometeam(0, i).Value = "C" Then
                                threepercentge = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                threepercentge = threepercentge / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                threepercentge = threepercentge - 10
                            End If
                        Else
                            i = i + 1
                        End If
                    End While
                    i = 0
                    defender = ""
                    While defender = ""
                        ' Home offense: the visitor PG defends 60-63 and the visitor SG defends
                        ' 64-67.
                        If Visitorteam(3, i).Value = "PG" And Diceroll <= 63 Or Visitorteam(3, i).Value = "SG" And Diceroll >= 64 Then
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
                            pxp.Text = shooter & " slows things down, hesitates, and fires a three pointer with " & defender & " in his face..."
                        Case 2
                            pxp.Text = shooter & " holds the ball and waits, guarded closely by " & defender & "... Now " & shooter & " jacks up a three..."
                        Case 3
                            pxp.Text = shooter & " slows down the tempo, then fires a tough three pointer over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " waits and passes to " & shooter & ", who fires a three-pointer over " & defender & "..."
                        Case 2
                            pxp.Text = ballhandler & " slows things down, then feeds " & shooter & ", who shoots a three-ball over " & defender & "..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " waits, looks, and passes to " & shooter & ", who fires a three-pointer with " & defender & " in his face..."
                    End Select
                End If
                time = time - slow_setup
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                ' Example: an SG at 40 with level 2 (+10), press3modifer 0 and Dpercentage 7 makes
                ' on a Diceroll2 of 43 or less.
                If Diceroll2 <= threepercentge + levelshotmodifier + press3modifer - Dpercentage Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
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
                    THREEPA = 1
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Rolls 68-69: dunk by the on-floor player with the highest column 2 value. Positive
            ' levels send many rolls here as 69. No percentage is read and no out-of-role rule
            ' applies.
            Case 68 To 69
                SoundIs = "dunk"
                play_sound()
                Dim highest As Decimal = 0.0
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While i <> 12
                        ' Strictly greater: the earliest row wins a tie, and shooter stays empty
                        ' if no value is above 0.
                        If Visitorteam(3, i).Value <> "" And CDec(Visitorteam(2, i).Value) > highest Then
                            shooter = Visitorteam(1, i).Value
                            ' The raw column 2 value is stored, the same way as in the two-point
                            ' leader searches.
                            highest = Visitorteam(2, i).Value
                        End If
                        i = i + 1
                    End While
                    i = 0
                    highest = 0.0
                Else
                    i = 0
                    shooter = ""
                    While i <> 12
                        If Hometeam(3, i).Value <> "" And CDec(Hometeam(2, i).Value) > highest Then
                            shooter = Hometeam(1, i).Value
                            highest = Hometeam(2, i).Value
                        End If
                        i = i + 1
                    End While
                    i = 0
                    highest = 0.0
                End If
                If ballhandler = shooter Then
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = shooter & " watches the shot clock, slowing things down, then slices through the defense and JAMS it home!"
                        Case 2
                            pxp.Text = shooter & " slows down the tempo, then finds a hole, hits it, and SLAMS home the finish!"
                        Case 3
                            pxp.Text = shooter & " patiently waits for an opening, then drives in all the way through for the SLAM!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " holds the ball to control the tempo, then zips it inside to " & shooter & ", who SLAMS it home!"
                        Case 2
                            pxp.Text = ballhandler & " watches the shot clock tick down, then fires a quick pass to " & shooter & ", who DUNKS it!"
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " moves the ball inside to " & shooter & ", who waits, looks, turns, and HAMMERS home the dunk!"
                    End Select
                End If
                ' As in every dunk, no roll is compared; Diceroll2 is zeroed and the basket is
                ' booked below.
                Diceroll2 = 0
                time = time - slow_max
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_max
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_max
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                Dim useitem As String
                useitem = ""
                Dim e As Integer
                e = 0
                If vballboard.Visible = True Then
                    useitem = ""
                    e = 0
                    While useitem = ""
                        If Visitorteam(1, e).Value = shooter Then
                            useitem = "good"
                        Else
                            e = e + 1
                        End If
                    End While
                    useitem = ""
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(e) = vpoints(e) + 2
                    vFGA(e) = vFGA(e) + 1
                    vFGM(e) = vFGM(e) + 1
                    Visitorstats(10, e).Value = vpoints(e)
                    If Visitorstats(10, e).Value > Visitorteam(2, e).Value Then
                        Visitorstats(10, e).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, e).Value >= Visitorteam(2, e).Value * 2 Then
                        Visitorstats(10, e).Style.ForeColor = Color.Aqua
                    End If
                    Visitorstats(1, e).Value = vFGM(e) & "-" & vFGA(e)
                    ' This assist rule also applies when 69 was reached through a level remap. The
                    ' pass text decides the assist, not the original roll.
                    If ballhandler <> shooter Then
                        Dim r As Integer = 0
                        Dim resultis As String = ""
                        r = 0
                        resultis = ""
                        While resultis = ""
                            If Visitorteam(1, r).Value = ballhandler Then
                                resultis = "good"
                            Else
                                r = r + 1
                            End If
                        End While
                        resultis = ""
                        vAST(r) = vAST(r) + 1
                        Visitorstats(5, r).Value = vAST(r)
                    End If
                    Visitorstats.Refresh()
                Else
                    useitem = ""
                    e = 0
                    While useitem = ""
                        If Hometeam(1, e).Value = shooter Then
                            useitem = "good"
                        Else
                            e = e + 1
                        End If
                    End While
                    useitem = ""
                    ' The home side books the 68-69 dunk the same way: +2 to the score and points,
                    ' and +1 attempt and +1 make.
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(e) = hpoints(e) + 2
                    hFGA(e) = hFGA(e) + 1
                    hFGM(e) = hFGM(e) + 1
                    Homestats(10, e).Value = hpoints(e)
                    If Homestats(10, e).Value > Hometeam(2, e).Value Then
                        Homestats(10, e).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, e).Value >= Hometeam(2, e).Value * 2 Then
                        Homestats(10, e).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, e).Value = hFGM(e) & "-" & hFGA(e)
                    If ballhandler <> shooter Then
                        Dim r As Integer = 0
                        Dim resultis As String = ""
                        r = 0
                        resultis = ""
                        While resultis = ""
                            If Hometeam(1, r).Value = ballhandler Then
                                resultis = "good"
                            Else
                                r = r + 1
                            End If
                        End While
                        resultis = ""
                        hAST(r) = hAST(r) + 1
                        Homestats(5, r).Value = hAST(r)
                    End If
                    Homestats.Refresh()
                End If
                Visitorstats.Refresh()
                Homestats.Refresh()
                ballhandler = ""
                ' The ball changes hands after scoring, since the scoring reads vballboard to
                ' choose the team.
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
            ' Rolls 70-71: a block. At level 2 and above, these rolls may already have been turned
            ' into 69.
            Case 70 To 71
                time = time - slow_setup
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                FCSBid = "blocki"
                FCSB()
            ' Rolls 72-74: the top-rated player shoots and the PG defends.
            Case 72 To 74
                Dim highest As Decimal = 0.0
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While i <> 12
                        If Visitorteam(3, i).Value <> "" And CDec(Visitorteam(2, i).Value) > highest Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            If Visitorteam(0, i).Value = "F" And Visitorteam(3, i).Value = "PG" Or Visitorteam(0, i).Value = "C" And Visitorteam(3, i).Value = "PG" Or Visitorteam(0, i).Value = "C" And Visitorteam(3, i).Value = "SG" Or Visitorteam(0, i).Value = "G" And Visitorteam(3, i).Value = "PF" Or Visitorteam(0, i).Value = "G" And Visitorteam(3, i).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            highest = Visitorteam(2, i).Value
                        End If
                        i = i + 1
                    End While
                    i = 0
                    highest = 0.0
                    defender = ""
                    While defender = ""
                        ' On visitor offense the first home PG guards the leader, so Dpercentage
                        ' comes from that PG's hhistory column 6.
                        If Hometeam(3, i).Value = "PG" Then
                            defender = Hometeam(1, i).Value
                            Dpercentage = hhistory(6, i).Value
                        Else
                            i = i + 1
                        End If
                    End While
                Else
                    i = 0
                    shooter = ""
                    While i <> 12
                        If Hometeam(3, i).Value <> "" And CDec(Hometeam(2, i).Value) > highest Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Hometeam(0, i).Value = "F" And Hometeam(3, i).Value = "PG" Or Hometeam(0, i).Value = "C" And Hometeam(3, i).Value = "PG" Or Hometeam(0, i).Value = "C" And Hometeam(3, i).Value = "SG" Or Hometeam(0, i).Value = "G" And Hometeam(3, i).Value = "PF" Or Hometeam(0, i).Value = "G" And Hometeam(3, i).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            highest = Hometeam(2, i).Value
                        End If
                        i = i + 1
                    End While
                    i = 0
                    highest = 0.0
                    defender = ""
                    While defender = ""
                        ' Home offense: the visitor PG defends.
                        If Visitorteam(3, i).Value = "PG" Then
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
                            pxp.Text = shooter & " slows things down, hesitates, and fires a jumper over " & defender & "..."
                        Case 2
                            pxp.Text = shooter & " holds the ball and waits, then drives and shoots over " & defender & "..."
                        Case 3
                            pxp.Text = shooter & " slows down the tempo, then fires over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " waits and passes to " & shooter & ", who fires a shot over " & defender & "..."
                        Case 2
                            pxp.Text = ballhandler & " slows things down, then feeds " & shooter & ", who shoots a jumper over " & defender & "..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " waits, looks, and passes to " & shooter & ", who shoots against " & defender & "..."
                    End Select
                End If
                time = time - slow_setup
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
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
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Roll 75: small-forward dunk. Positive levels send SF jumpers here. As at 13-18, no
            ' position override applies.
            Case 75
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
                            pxp.Text = shooter & " slows things down, then splits the defense and JAMS it home!"
                        Case 2
                            pxp.Text = shooter & " turns in on the defense as the shot clock ticks down, then SLAMS home the finish!"
                        Case 3
                            pxp.Text = shooter & " patiently holds, then turns and powers home the SLAM dunk!"
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " dishes inside to " & shooter & ", who slows things down, then penetrates and JAMS!"
                        Case 2
                            pxp.Text = ballhandler & " passes inside to " & shooter & ", who holds, looks, turns, and DUNKS it!"
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " slows things down, then lobs the ball inside to " & shooter & ", who HAMMERS home the dunk!"
                    End Select
                End If
                Diceroll2 = 0
                ' Dunk time is slow_max.
                time = time - slow_max
                Dim e As Integer
                e = 0
                e = 0
                While e <> 12
                    If Visitorteam(3, e).Value <> "" Then
                        vseconds(e) = vseconds(e) + slow_max
                        vminutes(e) = Math.Ceiling(vseconds(e) / 60)
                        Visitorstats(0, e).Value = vminutes(e)
                    End If
                    If Hometeam(3, e).Value <> "" Then
                        hseconds(e) = hseconds(e) + slow_max
                        hminutes(e) = Math.Ceiling(hseconds(e) / 60)
                        Homestats(0, e).Value = hminutes(e)
                    End If
                    e = e + 1
                End While
                clockadjust()
                Dim useitem As String
                useitem = ""
                Dim d As Integer
                d = 0
                If vballboard.Visible = True Then
                    useitem = ""
                    d = 0
                    While useitem = ""
                        If Visitorteam(1, d).Value = shooter Then
                            useitem = "good"
                        Else
                            d = d + 1
                        End If
                    End While
                    useitem = ""
                    vscore = vscore + 2
                    vscoreboard.Text = vscore
                    vscoreboard.Refresh()
                    vpoints(d) = vpoints(d) + 2
                    vFGA(d) = vFGA(d) + 1
                    vFGM(d) = vFGM(d) + 1
                    Visitorstats(10, d).Value = vpoints(d)
                    If Visitorstats(10, d).Value > Visitorteam(2, d).Value Then
                        Visitorstats(10, d).Style.ForeColor = Color.Gold
                    End If
                    If Visitorstats(10, d).Value >= Visitorteam(2, d).Value * 2 Then
                        Visitorstats(10, d).Style.ForeColor = Color.Aqua
                    End If
                    Visitorstats(1, d).Value = vFGM(d) & "-" & vFGA(d)
                    ' The assist rule is the same as in the other dunks: no assist once
                    ' ballhandler equals shooter.
                    If ballhandler <> shooter Then
                        Dim r As Integer = 0
                        Dim resultis As String = ""
                        r = 0
                        resultis = ""
                        While resultis = ""
                            If Visitorteam(1, r).Value = ballhandler Then
                                resultis = "good"
                            Else
                                r = r + 1
                            End If
                        End While
                        resultis = ""
                        vAST(r) = vAST(r) + 1
                        Visitorstats(5, r).Value = vAST(r)
                    End If
                    Visitorstats.Refresh()
                Else
                    useitem = ""
                    d = 0
                    While useitem = ""
                        If Hometeam(1, d).Value = shooter Then
                            useitem = "good"
                        Else
                            d = d + 1
                        End If
                    End While
                    useitem = ""
                    hscore = hscore + 2
                    hscoreboard.Text = hscore
                    hscoreboard.Refresh()
                    hpoints(d) = hpoints(d) + 2
                    hFGA(d) = hFGA(d) + 1
                    hFGM(d) = hFGM(d) + 1
                    Homestats(10, d).Value = hpoints(d)
                    If Homestats(10, d).Value > Hometeam(2, d).Value Then
                        Homestats(10, d).Style.ForeColor = Color.Gold
                    End If
                    If Homestats(10, d).Value >= Hometeam(2, d).Value * 2 Then
                        Homestats(10, d).Style.ForeColor = Color.Aqua
                    End If
                    Homestats(1, d).Value = hFGM(d) & "-" & hFGA(d)
                    If ballhandler <> shooter Then
                        Dim r As Integer = 0
                        Dim resultis As String = ""
                        r = 0
                        resultis = ""
                        While resultis = ""
                            If Hometeam(1, r).Value = ballhandler Then
                                resultis = "good"
                            Else
                                r = r + 1
                            End If
                        End While
                        resultis = ""
                        hAST(r) = hAST(r) + 1
                        Homestats(5, r).Value = hAST(r)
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
            ' Rolls 76-77: a block, passed to FCSB as "blocki" after slow_setup seconds.
            Case 76 To 77
                time = time - slow_setup
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                FCSBid = "blocki"
                FCSB()
            ' Rolls 78-80: the top-rated player shoots and the SF defends.
            Case 78 To 80
                Dim highest As Decimal = 0.0
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    While i <> 12
                        If Visitorteam(3, i).Value <> "" And CDec(Visitorteam(2, i).Value) > highest Then
                            shooter = Visitorteam(1, i).Value
                            twopercentage = CInt(vhistory(0, i).Value)
                            If Visitorteam(0, i).Value = "F" And Visitorteam(3, i).Value = "PG" Or Visitorteam(0, i).Value = "C" And Visitorteam(3, i).Value = "PG" Or Visitorteam(0, i).Value = "C" And Visitorteam(3, i).Value = "SG" Or Visitorteam(0, i).Value = "G" And Visitorteam(3, i).Value = "PF" Or Visitorteam(0, i).Value = "G" And Visitorteam(3, i).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Visitorstats(0, i).Style.ForeColor = Color.Red Or Visitorstats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Visitorstats(10, i).Value) > CInt(Visitorteam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            highest = Visitorteam(2, i).Value
                        End If
                        i = i + 1
                    End While
                    i = 0
                    highest = 0.0
                    defender = ""
                    While defender = ""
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
                    While i <> 12
                        If Hometeam(3, i).Value <> "" And CDec(Hometeam(2, i).Value) > highest Then
                            shooter = Hometeam(1, i).Value
                            twopercentage = CInt(hhistory(0, i).Value)
                            If Hometeam(0, i).Value = "F" And Hometeam(3, i).Value = "PG" Or Hometeam(0, i).Value = "C" And Hometeam(3, i).Value = "PG" Or Hometeam(0, i).Value = "C" And Hometeam(3, i).Value = "SG" Or Hometeam(0, i).Value = "G" And Hometeam(3, i).Value = "PF" Or Hometeam(0, i).Value = "G" And Hometeam(3, i).Value = "C" Then
                                twopercentage = 20
                            End If
                            If Homestats(0, i).Style.ForeColor = Color.Red Or Homestats(10, i).Style.ForeColor = Color.Aqua Then
                                twopercentage = twopercentage / 2
                            ElseIf CInt(Homestats(10, i).Value) > CInt(Hometeam(2, i).Value) Then
                                twopercentage = twopercentage - 10
                            End If
                            highest = Hometeam(2, i).Value
                        End If
                        i = i + 1
                    End While
                    i = 0
                    highest = 0.0
                    defender = ""
                    While defender = ""
                        ' Home offense: the visitor SF defends.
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
                            pxp.Text = shooter & " slows things down, hesitates, and fires a jumper over " & defender & "..."
                        Case 2
                            pxp.Text = shooter & " holds the ball and waits, then drives and shoots over " & defender & "..."
                        Case 3
                            pxp.Text = shooter & " slows down the tempo, then fires over " & defender & "..."
                    End Select
                Else
                    pxprandom = Dice.Next(1, 4)
                    Select Case pxprandom
                        Case 1
                            pxp.Text = ballhandler & " waits and passes to " & shooter & ", who fires a shot over " & defender & "..."
                        Case 2
                            pxp.Text = ballhandler & " slows things down, then feeds " & shooter & ", who shoots a jumper over " & defender & "..."
                            ballhandler = shooter
                        Case 3
                            pxp.Text = ballhandler & " waits, looks, and passes to " & shooter & ", who shoots against " & defender & "..."
                    End Select
                End If
                time = time - slow_setup
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                If Diceroll2 <= twopercentage + levelshotmodifier - Dpercentage Then
                    SoundIs = "make"
                    pxprandom = Dice.Next(1, 4)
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
                    FGAresult = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If
            ' Rolls 81-82: the ball goes out of bounds. The turnover is booked and the ball handed
            ' over in this case, without FCSB. The lowest level band sends every dunk roll here as
            ' 82.
            Case 81 To 82
                ' The whistle is played at once, before the text is chosen.
                SoundIs = "whistle"
                play_sound()
                ' Dice.Next(1, 9) returns 1-8. The first and last texts therefore come up once in
                ' 8 each, and the three middle texts twice in 8 each.
                pxprandom = Dice.Next(1, 9)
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
                ' Refreshed at once, so the turnover text shows before the stat and clock updates
                ' that follow.
                pxp.Refresh()
                ' vsubnow and hsubnow are shown here and after a charge.
                vsubnow.Visible = True
                hsubnow.Visible = True
                ' The turnover row is searched in the grid of the team that had the ball, which
                ' vballboard still shows at this point.
                If vballboard.Visible = True Then
                    i = 0
                    shooter = ""
                    ' shooter is used only as the stop flag for this search and is emptied again
                    ' straight after. ballhandler must be a name in column 1.
                    While shooter = ""
                        ' Example: a ball handler in row 3 raises vTO(3) by one, and that value is
                        ' written to column 8 of row 3.
                        If Visitorteam(1, i).Value = ballhandler Then
                            ' The turnover is charged to the ball handler, not to a shooter; no
                            ' shot is taken.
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
                    ' The ball changes hands here, before the clock is run.
                    vballboard.Visible = False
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
                    ' On a home turnover, the ball goes to the visitors before the clock runs,
                    ' matching the visitor side.
                    hballboard.Visible = False
                    vballboard.Visible = True
                End If
                ' Out of bounds costs slow_turnover seconds rather than slow_setup.
                time = time - slow_turnover
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_turnover
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_turnover
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                ' Like the dunk cases, every per-shot flag is put back to idle, because nothing is
                ' left for later code to book.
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
            ' Rolls 83-86: steal, passed to FCSB as "steal" after slow_turnover seconds. The
            ' lowest level band sends shots here as 85.
            Case 83 To 86
                ' Steal rolls 83-86 use slow_turnover, while 96-98 use slow_setup.
                time = time - slow_turnover
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_turnover
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_turnover
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                FCSBid = "steal"
                FCSB()
            ' Rolls 87-89: shooting foul, after slow_setup seconds.
            Case 87 To 89
                time = time - slow_setup
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                ' Rolls 102-111 send the same "foul". Rolls 87-89 and 100-101 differ from them
                ' only in that this method sets shooting_foul.
                FCSBid = "foul"
                ' shooting_foul is set before FCSB is called, so it is in place while FCSB runs.
                ' This method never sets it back to False.
                shooting_foul = True
                FCSB()
            ' Rolls 90-92: foul passed as "fouli", without setting shooting_foul.
            Case 90 To 92
                time = time - slow_setup
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                FCSBid = "fouli"
                FCSB()
            ' Rolls 93-95: block, passed as "blocki" like the other block ranges.
            Case 93 To 95
                time = time - slow_setup
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                FCSBid = "blocki"
                FCSB()
            ' Rolls 96-98: "steali" after slow_setup seconds. This range is one the agility redraw
            ' can move the roll out of.
            Case 96 To 98
                time = time - slow_setup
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                FCSBid = "steali"
                FCSB()
            ' Roll 99: charge, after slow_setup seconds.
            Case 99
                time = time - slow_setup
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                FCSBid = "charge"
                FCSB()
                ' The labels are shown after FCSB returns.
                vsubnow.Visible = True
                hsubnow.Visible = True
            ' Rolls 100-110 can also come from the agility redraw, which draws from 1-110.
            Case 100 To 111
                ' Only 100 and 101 set shooting_foul; 102-111 call the same "foul" without it. At
                ' level 1 and up, a roll of 100 with the defence at index 1 may already have been
                ' moved to 69.
                If Diceroll < 102 Then
                    shooting_foul = True
                End If
                ' A foul costs slow_setup seconds whether or not it was on a shot.
                time = time - slow_setup
                Dim g As Integer = 0
                g = 0
                While g <> 12
                    If Visitorteam(3, g).Value <> "" Then
                        vseconds(g) = vseconds(g) + slow_setup
                        vminutes(g) = Math.Ceiling(vseconds(g) / 60)
                        Visitorstats(0, g).Value = vminutes(g)
                    End If
                    If Hometeam(3, g).Value <> "" Then
                        hseconds(g) = hseconds(g) + slow_setup
                        hminutes(g) = Math.Ceiling(hseconds(g) / 60)
                        Homestats(0, g).Value = hminutes(g)
                    End If
                    g = g + 1
                End While
                clockadjust()
                FCSBid = "foul"
                FCSB()
        End Select
    End Sub
End Class
