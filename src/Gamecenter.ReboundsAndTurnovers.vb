Partial Public Class Gamecenter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Plays out the rebound of a missed shot. The play call has already set FGAresult (and
    ''' THREEPA), extratimeremoved and shooter; the shot fields are left for the resolution step of
    ''' ROLL. The rebounder is drawn among the ten players on the court, each weighted by his RPG
    ''' (history column 3) plus 1, with the defence's weights tripled, so the defence takes about
    ''' three rebounds in four. A defensive rebound sets possessionflip; either way the rebounder
    ''' becomes the ballhandler of the team that has the ball next.
    ''' </summary>
    Sub checkrebound()
        Dim offteam As DataGridView = Visitorteam
        Dim defteam As DataGridView = Hometeam
        Dim offhist As DataGridView = vhistory
        Dim defhist As DataGridView = hhistory
        If vballboard.Visible = False Then
            offteam = Hometeam
            defteam = Visitorteam
            offhist = hhistory
            defhist = vhistory
        End If

        Dim total As Decimal = 0
        Dim r As Integer
        For r = 0 To 11
            If offteam(3, r).Value <> "" Then total = total + CDec(offhist(3, r).Value) + 1
            If defteam(3, r).Value <> "" Then total = total + (CDec(defhist(3, r).Value) + 1) * 3
        Next

        ' The defence is walked first; pick falls inside exactly one player's share.
        Dim pick As Decimal = CDec(Dice.NextDouble()) * total
        Dim defensive As Boolean = True
        Dim row As Integer = -1
        For r = 0 To 11
            If defteam(3, r).Value <> "" Then
                pick = pick - (CDec(defhist(3, r).Value) + 1) * 3
                If pick < 0 Then
                    row = r
                    Exit For
                End If
            End If
        Next
        If row = -1 Then
            defensive = False
            For r = 0 To 11
                If offteam(3, r).Value <> "" Then
                    row = r
                    pick = pick - (CDec(offhist(3, r).Value) + 1)
                    If pick < 0 Then Exit For
                End If
            Next
        End If

        Dim rebounder As String
        ' The rebounder is a visitor when the defence rebounds a home shot or the offence
        ' rebounds its own visiting shot.
        If defensive = (vballboard.Visible = False) Then
            rebounder = Visitorteam(1, row).Value
            vREB(row) = vREB(row) + 1
            Visitorstats(4, row).Value = vREB(row)
            Visitorstats.Refresh()
        Else
            rebounder = Hometeam(1, row).Value
            hREB(row) = hREB(row) + 1
            Homestats(4, row).Value = hREB(row)
            Homestats.Refresh()
        End If

        pxprandom = Dice.Next(1, 4)
        If defensive = True Then
            Select Case pxprandom
                Case 1
                    shotresolutionpxp = "No good... " & rebounder & " grabs the defensive rebound."
                Case 2
                    shotresolutionpxp = "It rims out... " & rebounder & " pulls down the rebound."
                Case 3
                    shotresolutionpxp = "Missed... rebound taken by " & rebounder & "."
            End Select
            possessionflip = True
        Else
            Select Case pxprandom
                Case 1
                    shotresolutionpxp = "No good... but " & rebounder & " grabs the offensive rebound!"
                Case 2
                    shotresolutionpxp = "It rims out... " & rebounder & " fights for the offensive rebound!"
                Case 3
                    shotresolutionpxp = "Missed... " & rebounder & " keeps it alive with the offensive rebound!"
            End Select
            possessionflip = False
        End If
        ballhandler = rebounder
        clearballhandler = False
        SoundIs = "miss"
    End Sub

    ''' <summary>
    ''' Plays out the two-point event that the play call named in FCSBid. See FCSBplay.
    ''' </summary>
    Sub FCSB()
        FCSBplay(2)
    End Sub

    ''' <summary>
    ''' The same as FCSB for a three-point try: 3 points, the shot chance from history column 1,
    ''' and three free throws on a fouled miss.
    ''' </summary>
    Sub FCSB3()
        FCSBplay(3)
    End Sub

    ''' <summary>
    ''' FCSBid "steal": the defender (weighted by SPG, column 5) takes the ball: STL to him, TO to
    ''' the ballhandler, the ball and the ballhandler go to the defence. "steali": a steal attempt
    ''' that succeeds on 30 + 10 x SPG of 100, otherwise the offence gets its shot. "block": the
    ''' shot is blocked (BLK to a defender weighted by BPG, column 4), a missed attempt that goes to
    ''' checkrebound. "blocki": a block on 15 + 15 x BPG of 100, otherwise a contested shot.
    ''' "foul": with shooting_foul set, the shooter is fouled on his shot (and-one on a make, two or
    ''' three free throws on a miss); without it, a non-shooting foul by a defender weighted by FPG
    ''' (column 7), free throws only in the bonus, else the offence keeps the ball. "fouli": a shot
    ''' that is fouled one time in four. "charge": the ball carrier's offensive foul, a PF and a TO,
    ''' and the ball goes over. The clock has already run. Shots are left in the shot fields for
    ''' ROLL's resolution step (shotresult True); the other outcomes end here.
    ''' </summary>
    Private Sub FCSBplay(ByVal pts As Integer)
        Dim vis As Boolean = vballboard.Visible
        Dim offteam As DataGridView = Visitorteam
        Dim defteam As DataGridView = Hometeam
        Dim offhist As DataGridView = vhistory
        Dim defhist As DataGridView = hhistory
        Dim offstats As DataGridView = Visitorstats
        If vis = False Then
            offteam = Hometeam
            defteam = Visitorteam
            offhist = hhistory
            defhist = vhistory
            offstats = Homestats
        End If

        If ballhandler = "" Then ballhandler = offteam(1, slotrow(offteam, "PG")).Value

        ' The shooter is an on-court player weighted by his PPG, guarded by the defender in his slot.
        Dim sr As Integer = weightedrow(offteam, offteam, 2)
        shooter = offteam(1, sr).Value
        Dim dr As Integer = slotrow(defteam, offteam(3, sr).Value)
        defender = defteam(1, dr).Value
        Dpercentage = CInt(defhist(6, dr).Value)
        Dim pct As Decimal
        If pts = 3 Then
            threepercentge = CInt(offhist(1, sr).Value)
            pct = threepercentge + press3modifer
        Else
            twopercentage = CInt(offhist(0, sr).Value)
            pct = twopercentage
        End If
        If offstats(0, sr).Style.ForeColor = Color.Red Or offstats(10, sr).Style.ForeColor = Color.Aqua Then
            pct = pct / 2
        ElseIf CDec(offstats(10, sr).Value) > CDec(offteam(2, sr).Value) Then
            pct = pct - 10
        End If
        Dim made As Boolean = Diceroll2 <= (pct + levelshotmodifier) - Dpercentage
        Dim shotword As String = "a jumper"
        If pts = 3 Then shotword = "a three"
        Dim shottext As String
        If ballhandler = shooter Then
            shottext = shooter & " rises up for " & shotword & " over " & defender & "..."
        Else
            shottext = ballhandler & " finds " & shooter & ", who goes up for " & shotword & " over " & defender & "..."
        End If

        Select Case FCSBid
            Case "steal", "steali"
                Dim st As Integer = weightedrow(defteam, defhist, 5)
                If FCSBid = "steali" And Dice.Next(1, 101) > 30 + CDec(defhist(5, st).Value) * 10 Then
                    pxp.Text = defteam(1, st).Value & " gambles for the steal and misses... " & shottext
                    FCSBshot(pts, made, False)
                Else
                    Dim bh As Integer = rowof(offteam, ballhandler)
                    pxp.Text = defteam(1, st).Value & " steals the ball from " & ballhandler & "! That's a turnover!"
                    If vis = True Then
                        vTO(bh) = vTO(bh) + 1
                        Visitorstats(8, bh).Value = vTO(bh)
                        hSTL(st) = hSTL(st) + 1
                        Homestats(6, st).Value = hSTL(st)
                    Else
                        hTO(bh) = hTO(bh) + 1
                        Homestats(8, bh).Value = hTO(bh)
                        vSTL(st) = vSTL(st) + 1
                        Visitorstats(6, st).Value = vSTL(st)
                    End If
                    SoundIs = "steal"
                    play_sound()
                    vballboard.Visible = Not vis
                    hballboard.Visible = vis
                    clearshot()
                    ballhandler = defteam(1, st).Value
                End If

            Case "block", "blocki"
                Dim bl As Integer = weightedrow(defteam, defhist, 4)
                If FCSBid = "blocki" And Dice.Next(1, 101) > 15 + CDec(defhist(4, bl).Value) * 15 Then
                    pxp.Text = defteam(1, bl).Value & " comes over to contest... " & shottext
                    FCSBshot(pts, made, False)
                Else
                    pxp.Text = shottext & " BLOCKED by " & defteam(1, bl).Value & "!"
                    If vis = True Then
                        hBLK(bl) = hBLK(bl) + 1
                        Homestats(7, bl).Value = hBLK(bl)
                    Else
                        vBLK(bl) = vBLK(bl) + 1
                        Visitorstats(7, bl).Value = vBLK(bl)
                    End If
                    SoundIs = "block"
                    play_sound()
                    FGAresult = 1
                    If pts = 3 Then THREEPA = 1
                    extratimeremoved = 2
                    checkrebound()
                    shotresult = True
                End If

            Case "foul", "fouli"
                If shooting_foul = True Or (FCSBid = "fouli" And Dice.Next(1, 5) = 1) Then
                    pxp.Text = shottext
                    FCSBshot(pts, made, True)
                ElseIf FCSBid = "fouli" Then
                    pxp.Text = shottext
                    FCSBshot(pts, made, False)
                Else
                    ' A non-shooting foul on the shooter by a defender weighted by FPG.
                    Dim fr As Integer = weightedrow(defteam, defhist, 7)
                    SoundIs = "whistle"
                    play_sound()
                    pxp.Text = defteam(1, fr).Value & " is called for the foul on " & shooter & "..."
                    If bookfoul(Not vis, fr, 1, 1) = True Then
                        If vis = True Then
                            vFTshooter = shooter
                            hFTshooter = ""
                        Else
                            hFTshooter = shooter
                            vFTshooter = ""
                        End If
                        firstof2FT = True
                        pxp.Text = pxp.Text & " " & shooter & " will shoot two."
                    Else
                        pxp.Text = pxp.Text & " " & If(vis, vraw(2), hraw(2)) & " ball out of bounds."
                    End If
                    clearshot()
                    ballhandler = ""
                    vsubnow.Visible = True
                    hsubnow.Visible = True
                End If
                shooting_foul = False

            Case "charge"
                SoundIs = "whistle"
                play_sound()
                pxp.Text = shooter & " drives into " & defender & "... Offensive foul! " & shooter & " is called for the charge."
                If vis = True Then
                    vTO(sr) = vTO(sr) + 1
                    Visitorstats(8, sr).Value = vTO(sr)
                Else
                    hTO(sr) = hTO(sr) + 1
                    Homestats(8, sr).Value = hTO(sr)
                End If
                bookfoul(vis, sr, 1, 0)
                vballboard.Visible = Not vis
                hballboard.Visible = vis
                clearshot()
                ballhandler = ""
        End Select
        Visitorstats.Refresh()
        Homestats.Refresh()
        pxp.Refresh()
    End Sub

    ''' <summary>
    ''' Leaves a shot of pts points in the shot fields for ROLL's resolution step. A fouled make
    ''' queues the and-one; a fouled miss is no attempt and queues pts free throws. The foul itself
    ''' (thereisaDfoul, Fouler, PFresult, addtofouls) is booked by the resolution step.
    ''' </summary>
    Private Sub FCSBshot(ByVal pts As Integer, ByVal made As Boolean, ByVal fouled As Boolean)
        extratimeremoved = 2
        shotresult = True
        If fouled = True Then
            thereisaDfoul = True
            Fouler = defender
            PFresult = 1
            addtofouls = 1
            If vballboard.Visible = True Then
                vFTshooter = shooter
                hFTshooter = ""
            Else
                hFTshooter = shooter
                vFTshooter = ""
            End If
        End If
        If made = True Then
            FGAresult = 1
            FGmade = 1
            shotpointresults = pts
            If pts = 3 Then
                THREEPA = 1
                THREEPM = 1
            End If
            If fouled = True Then
                and1shot = True
                SoundIs = "and1"
                shotresolutionpxp = "It's GOOD! And the foul on " & Fouler & "! " & shooter & " can complete the " & CStr(pts + 1) & "-point play..."
            Else
                SoundIs = "make"
                possessionflip = True
                clearballhandler = True
                shotresolutionpxp = "It's GOOD! " & shooter & " hits the shot..."
            End If
        ElseIf fouled = True Then
            If pts = 3 Then firstof3FT = True Else firstof2FT = True
            SoundIs = "missfoul"
            shotresolutionpxp = "No good, but " & Fouler & " fouled " & shooter & " on the shot. He'll shoot " & CStr(pts) & "..."
        Else
            FGAresult = 1
            If pts = 3 Then THREEPA = 1
            checkrebound()
        End If
    End Sub

    ''' <summary>
    ''' Charges pf personal fouls to row of the visitors (isvis) or the home team, with the foul-out
    ''' text that Intentional writes, and teamf team fouls with its bonus rules. Returns True when
    ''' the fouled team is in the bonus after this foul.
    ''' </summary>
    Private Function bookfoul(ByVal isvis As Boolean, ByVal row As Integer, ByVal pf As Integer, ByVal teamf As Integer) As Boolean
        Dim count As Integer
        If isvis = True Then
            vPF(row) = vPF(row) + pf
            Visitorstats(9, row).Value = vPF(row)
            count = vPF(row)
        Else
            hPF(row) = hPF(row) + pf
            Homestats(9, row).Value = hPF(row)
            count = hPF(row)
        End If
        Select Case count
            Case 1
                pxp.Text = pxp.Text & " That's his first personal foul."
            Case 2
                pxp.Text = pxp.Text & " That's his second personal foul."
            Case 3
                pxp.Text = pxp.Text & " That's his third personal foul."
            Case 4
                pxp.Text = pxp.Text & " That's his fourth personal foul."
            Case 5
                If GameState.Foul_Out = 5 Then
                    pxp.Text = pxp.Text & " That's it. He has fouled out of the game."
                    If isvis = True Then vavailable = vavailable - 1 Else havailable = havailable - 1
                Else
                    pxp.Text = pxp.Text & " Wow. That's his fifth personal foul."
                End If
            Case 6
                pxp.Text = pxp.Text & " That's it. He has fouled out of the game."
                If isvis = True Then vavailable = vavailable - 1 Else havailable = havailable - 1
        End Select
        If teamf = 0 Then Return False

        If isvis = True Then
            vQfouls = vQfouls + teamf
            vfoulsboard.Text = vQfouls
            vfoulsboard.Refresh()
            If GameState.time <= 120 Then vQ2minfouls = vQ2minfouls + teamf
            If (GameState.quarter > 4 And vQfouls > 3) Or (GameState.quarter < 5 And vQfouls > 4) Or vQ2minfouls > 1 Then hbonusboard.Text = "BONUS"
            Return hbonusboard.Text = "BONUS"
        Else
            hQfouls = hQfouls + teamf
            hfoulsboard.Text = hQfouls
            hfoulsboard.Refresh()
            If GameState.time <= 120 Then hQ2minfouls = hQ2minfouls + teamf
            If (GameState.quarter > 4 And hQfouls > 3) Or (GameState.quarter < 5 And hQfouls > 4) Or hQ2minfouls > 1 Then vbonusboard.Text = "BONUS"
            Return vbonusboard.Text = "BONUS"
        End If
    End Function

    ''' <summary>
    ''' The row of the on-court player in slot pos (column 3). Every slot is filled when the game
    ''' starts, so the search always ends on a row.
    ''' </summary>
    Private Function slotrow(ByVal team As DataGridView, ByVal pos As String) As Integer
        Dim r As Integer = 0
        While team(3, r).Value <> pos
            r = r + 1
        End While
        Return r
    End Function

    ''' <summary>The row of the player named name, who must be on the team.</summary>
    Private Function rowof(ByVal team As DataGridView, ByVal name As String) As Integer
        Dim r As Integer = 0
        While team(1, r).Value <> name
            r = r + 1
        End While
        Return r
    End Function

    ''' <summary>
    ''' Draws an on-court row of team, each weighted by column col of grid plus 1.
    ''' </summary>
    Private Function weightedrow(ByVal team As DataGridView, ByVal grid As DataGridView, ByVal col As Integer) As Integer
        Dim total As Decimal = 0
        Dim r As Integer
        For r = 0 To 11
            If team(3, r).Value <> "" Then total = total + CDec(grid(col, r).Value) + 1
        Next
        Dim pick As Decimal = CDec(Dice.NextDouble()) * total
        Dim last As Integer = 0
        For r = 0 To 11
            If team(3, r).Value <> "" Then
                last = r
                pick = pick - (CDec(grid(col, r).Value) + 1)
                If pick < 0 Then Return r
            End If
        Next
        Return last
    End Function

    ''' <summary>
    ''' The reset of the shot fields that every play call does at the end of a possession.
    ''' </summary>
    Private Sub clearshot()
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
    End Sub
End Class
