' Formats the seconds count held in time as an MM:SS string on the Clock label, clamped between
' 00:00 and 20:00, and repaints the label at once. While doing so, some clock windows also enforce
' timeout limits for the NBAOLD and NBANEW TimeoutStyle values. In quarter 4 full timeouts are cut
' to 2. Past quarter 4 they are cut to 1 and one 20-second timeout is granted, and the totals vtol
' and htol are rebuilt and written to vtolboard and htolboard. Last, the minute part of the shown
' text picks one of seven tips and a colour for tiplabel. clockadjust reads the shared fields
' time, quarter and TimeoutStyle and changes the timeout counters, so time must hold the new value
' before each call.
Imports System.Data.OleDb
Imports System.Drawing.Image
Imports System.Drawing
Imports System.Drawing.Text
Imports System.CodeDom
Imports System.Windows.Forms


Partial Public Class Gamecenter
    Inherits System.Windows.Forms.Form

#Region "timeoutclock"

    ''' <summary>
    ''' Builds the text with one ElseIf branch per range instead of arithmetic. Each whole minute
    ''' has three branches: the exact minute (ss = 00), seconds 1 to 9 (a "0" is added before the
    ''' seconds), and seconds 10 to 59. The minutes value is fixed per branch and the seconds are
    ''' time minus that minute times 60. Timeout limits are checked only inside the branches for 70
    ''' to 180. The tip update at the end runs on every call, whatever branch was taken.
    ''' </summary>
    Sub clockadjust()

        ' Zero and any negative value show 00:00, so the display never shows a minus sign.
        If time <= 0 Then
            Clock.Text = "00:00"

        ElseIf time <= 9 Then
            ' Example: time = 7 gives "00" & ":" & "0" & "7" = "00:07".
            Clock.Text = "00" & ":" & "0" & CStr(time)

        ElseIf (time >= 10) And (time <= 59) Then
            Clock.Text = "00" & ":" & CStr(time)

        ElseIf time = 60 Then
            Clock.Text = "01" & ":" & "00"

        ElseIf (time >= 61) And (time <= 69) Then
            Dim minutes As Integer = 1
            ' Example: time = 65 gives minutes 1 and displaytime 5, shown as "01:05". No timeout
            ' limit is checked in this window, only from 70 up.
            Dim displaytime As Integer = time - 60
            Clock.Text = "0" & CStr(minutes) & ":" & "0" & CStr(displaytime)

        ElseIf (time >= 70) And (time <= 119) Then
            Dim minutes As Integer = 1
            Dim displaytime As Integer = time - 60
            Clock.Text = "0" & CStr(minutes) & ":" & CStr(displaytime)

            ' For either timeout style, any call with time from 70 to 119 enforces the late-game
            ' limits. The caps only lower counts that are above the limit, so repeated calls while
            ' the clock stays in this window change nothing after the first.
            If TimeoutStyle = "NBAOLD" Or TimeoutStyle = "NBANEW" Then
                If quarter = 4 Then
                    ' In quarter 4 a side keeps at most 2 full timeouts. The total is recomputed
                    ' only when a cap happened. Otherwise vtol or htol keeps whatever value it
                    ' already had. Example: vfullTOs = 4 and v20TOs = 1 become vfullTOs = 2 and
                    ' vtol = 3.
                    If vfullTOs > 2 Then
                        vfullTOs = 2
                        vtol = vfullTOs + v20TOs
                    End If
                    If hfullTOs > 2 Then
                        hfullTOs = 2
                        htol = hfullTOs + h20TOs
                    End If
                    ' Both boards are rewritten and repainted even when neither side was capped.
                    ' They therefore show the current vtol and htol values as they stand.
                    vtolboard.Text = CStr(vtol)
                    htolboard.Text = CStr(htol)
                    vtolboard.Refresh()
                    htolboard.Refresh()
                ElseIf quarter > 4 Then
                    ' Past quarter 4 a side with more than 1 full timeout drops to exactly 1 and
                    ' gets exactly one 20-second timeout, whose indicator is made visible. A side
                    ' that already has 1 or 0 full timeouts keeps its 20-second count and
                    ' indicator unchanged. Example: hfullTOs = 3 and h20TOs = 0 become 1 and 1,
                    ' with htol = 2.
                    If vfullTOs > 1 Then
                        vfullTOs = 1
                        v20TOs = 1
                        v20TO.Visible = True
                        vtol = vfullTOs + v20TOs
                    End If
                    If hfullTOs > 1 Then
                        hfullTOs = 1
                        h20TOs = 1
                        h20TO.Visible = True
                        htol = hfullTOs + h20TOs
                    End If
                    vtolboard.Text = CStr(vtol)
                    htolboard.Text = CStr(htol)
                    vtolboard.Refresh()
                    htolboard.Refresh()
                End If
            End If

        ElseIf time = 120 Then
            Clock.Text = "02" & ":" & "00"
            ' At exactly 2:00, quarter 4 applies the cap of 2 for both styles. The overtime cap of
            ' 1 below applies only to NBAOLD, so NBANEW overtime is not adjusted on this tick.
            If quarter = 4 And (TimeoutStyle = "NBAOLD" Or TimeoutStyle = "NBANEW") Then
                If vfullTOs > 2 Then
                    vfullTOs = 2
                    vtol = vfullTOs + v20TOs
                End If
                If hfullTOs > 2 Then
                    hfullTOs = 2
                    htol = hfullTOs + h20TOs
                End If
                vtolboard.Text = CStr(vtol)
                htolboard.Text = CStr(htol)
                vtolboard.Refresh()
                htolboard.Refresh()
            ElseIf quarter > 4 And TimeoutStyle = "NBAOLD" Then
                If vfullTOs > 1 Then
                    vfullTOs = 1
                    v20TOs = 1
                    v20TO.Visible = True
                    vtol = vfullTOs + v20TOs
                End If

                If hfullTOs > 1 Then
                    hfullTOs = 1
                    h20TOs = 1
                    h20TO.Visible = True
                    htol = hfullTOs + h20TOs
                End If
                vtolboard.Text = CStr(vtol)
                htolboard.Text = CStr(htol)
                vtolboard.Refresh()
                htolboard.Refresh()
            End If
            'end nba old style

        ElseIf (time >= 121) And (time <= 129) Then
            Dim minutes As Integer = 2
            Dim displaytime As Integer = time - 120
            Clock.Text = "0" & CStr(minutes) & ":" & "0" & CStr(displaytime)
            ' From 121 to 180 only NBANEW is checked, and only in quarter 4. This extends the cap
            ' of 2 full timeouts up to the 3:00 mark, while NBAOLD stops at 2:00.
            If quarter = 4 And TimeoutStyle = "NBANEW" Then
                If vfullTOs > 2 Then
                    vfullTOs = 2
                    vtol = vfullTOs + v20TOs
                End If
                If hfullTOs > 2 Then
                    hfullTOs = 2
                    htol = hfullTOs + h20TOs
                End If
                vtolboard.Text = CStr(vtol)
                htolboard.Text = CStr(htol)
                vtolboard.Refresh()
                htolboard.Refresh()
            End If

        ElseIf (time >= 130) And (time <= 179) Then
            Dim minutes As Integer = 2
            Dim displaytime As Integer = time - 120
            Clock.Text = "0" & CStr(minutes) & ":" & CStr(displaytime)
            If quarter = 4 And TimeoutStyle = "NBANEW" Then
                If vfullTOs > 2 Then
                    vfullTOs = 2
                    vtol = vfullTOs + v20TOs
                End If
                If hfullTOs > 2 Then
                    hfullTOs = 2
                    htol = hfullTOs + h20TOs
                End If
                vtolboard.Text = CStr(vtol)
                htolboard.Text = CStr(htol)
                vtolboard.Refresh()
                htolboard.Refresh()
            End If
            'end nba new style

        ElseIf time = 180 Then
            Clock.Text = "03" & ":" & "00"
            ' This is the last branch that touches timeout counts. Any time above 180 only formats
            ' the clock.
            If quarter = 4 And TimeoutStyle = "NBANEW" Then
                If vfullTOs > 2 Then
                    vfullTOs = 2
                    vtol = vfullTOs + v20TOs
                End If
                If hfullTOs > 2 Then
                    hfullTOs = 2
                    htol = hfullTOs + h20TOs
                End If
                vtolboard.Text = CStr(vtol)
                htolboard.Text = CStr(htol)
                vtolboard.Refresh()
                htolboard.Refresh()
            End If

        ElseIf (time >= 181) And (time <= 189) Then
            ' Example: time = 185 gives minutes 3 and displaytime 5, shown as "03:05".
            Dim minutes As Integer = 3
            Dim displaytime As Integer = time - 180
            Clock.Text = "0" & CStr(minutes) & ":" & "0" & CStr(displaytime)

        ElseIf (time >= 190) And (time <= 239) Then
            Dim minutes As Integer = 3
            Dim displaytime As Integer = time - 180
            Clock.Text = "0" & CStr(minutes) & ":" & CStr(displaytime)

        ElseIf time = 240 Then
            Clock.Text = "04" & ":" & "00"

        ElseIf (time >= 241) And (time <= 249) Then
            Dim minutes As Integer = 4
            Dim displaytime As Integer = time - 240
            Clock.Text = "0" & CStr(minutes) & ":" & "0" & CStr(displaytime)

        ElseIf (time >= 250) And (time <= 299) Then
            ' Example: time = 275 gives minutes 4 and displaytime 35, shown as "04:35".
            Dim minutes As Integer = 4
            Dim displaytime As Integer = time - 240
            Clock.Text = "0" & CStr(minutes) & ":" & CStr(displaytime)

        ElseIf time = 300 Then
            Clock.Text = "05" & ":" & "00"

        ElseIf (time >= 301) And (time <= 309) Then
            Dim minutes As Integer = 5
            Dim displaytime As Integer = time - 300
            Clock.Text = "0" & CStr(minutes) & ":" & "0" & CStr(displaytime)

        ElseIf (time >= 310) And (time <= 359) Then
            Dim minutes As Integer = 5
            Dim displaytime As Integer = time - 300
            Clock.Text = "0" & CStr(minutes) & ":" & CStr(displaytime)

        ElseIf time = 360 Then
            Clock.Text = "06" & ":" & "00"

        ElseIf (time >= 361) And (time <= 369) Then
            Dim minutes As Integer = 6
            Dim displaytime As Integer = time - 360
            Clock.Text = "0" & CStr(minutes) & ":" & "0" & CStr(displaytime)

        ElseIf (time >= 370) And (time <= 419) Then
            Dim minutes As Integer = 6
            Dim displaytime As Integer = time - 360
            Clock.Text = "0" & CStr(minutes) & ":" & CStr(displaytime)

        ElseIf time = 420 Then
            Clock.Text = "07" & ":" & "00"

        ElseIf (time >= 421) And (time <= 429) Then
            Dim minutes As Integer = 7
            Dim displaytime As Integer = time - 420
            Clock.Text = "0" & CStr(minutes) & ":" & "0" & CStr(displaytime)

        ElseIf (time >= 430) And (time <= 479) Then
            Dim minutes As Integer = 7
            Dim displaytime As Integer = time - 420
            Clock.Text = "0" & CStr(minutes) & ":" & CStr(displaytime)

        ElseIf time = 480 Then
            Clock.Text = "08" & ":" & "00"

        ElseIf (time >= 481) And (time <= 489) Then
            Dim minutes As Integer = 8
            Dim displaytime As Integer = time - 480
            Clock.Text = "0" & CStr(minutes) & ":" & "0" & CStr(displaytime)

        ElseIf (time >= 490) And (time <= 539) Then
            Dim minutes As Integer = 8
            Dim displaytime As Integer = time - 480
            Clock.Text = "0" & CStr(minutes) & ":" & CStr(displaytime)

        ElseIf time = 540 Then
            Clock.Text = "09" & ":" & "00"

        ElseIf (time >= 541) And (time <= 549) Then
            Dim minutes As Integer = 9
            Dim displaytime As Integer = time - 540
            Clock.Text = "0" & CStr(minutes) & ":" & "0" & CStr(displaytime)

        ElseIf (time >= 550) And (time <= 599) Then
            Dim minutes As Integer = 9
            Dim displaytime As Integer = time - 540
            Clock.Text = "0" & CStr(minutes) & ":" & CStr(displaytime)

        ElseIf time = 600 Then
            Clock.Text = "10" & ":" & "00"

        ElseIf (time >= 601) And (time <= 609) Then
            ' From 10 minutes on, the minutes value already has two digits, so no leading "0" is
            ' added before it. Example: time = 605 gives "10:05".
            Dim minutes As Integer = 10
            Dim displaytime As Integer = time - 600
            Clock.Text = CStr(minutes) & ":" & "0" & CStr(displaytime)

        ElseIf (time >= 610) And (time <= 659) Then
            Dim minutes As Integer = 10
            Dim displaytime As Integer = time - 600
            ' Example: time = 645 gives minutes 10 and displaytime 45, shown as "10:45".
            Clock.Text = CStr(minutes) & ":" & CStr(displaytime)

        ElseIf time = 660 Then
            Clock.Text = "11" & ":" & "00"

        ElseIf (time >= 661) And (time <= 669) Then
            Dim minutes As Integer = 11
            Dim displaytime As Integer = time - 660
            Clock.Text = CStr(minutes) & ":" & "0" & CStr(displaytime)

        ElseIf (time >= 670) And (time <= 719) Then
            Dim minutes As Integer = 11
            Dim displaytime As Integer = time - 660
            ' Example: time = 700 gives minutes 11 and displaytime 40, shown as "11:40".
            Clock.Text = CStr(minutes) & ":" & CStr(displaytime)

        ElseIf time = 720 Then
            Clock.Text = "12" & ":" & "00"

        ElseIf (time >= 721) And (time <= 729) Then
            Dim minutes As Integer = 12
            Dim displaytime As Integer = time - 720
            Clock.Text = CStr(minutes) & ":" & "0" & CStr(displaytime)

        ElseIf (time >= 730) And (time <= 779) Then
            Dim minutes As Integer = 12
            Dim displaytime As Integer = time - 720
            Clock.Text = CStr(minutes) & ":" & CStr(displaytime)

        ElseIf time = 780 Then
            Clock.Text = "13" & ":" & "00"

        ElseIf (time >= 781) And (time <= 789) Then
            Dim minutes As Integer = 13
            Dim displaytime As Integer = time - 780
            Clock.Text = CStr(minutes) & ":" & "0" & CStr(displaytime)

        ElseIf (time >= 790) And (time <= 839) Then
            Dim minutes As Integer = 13
            Dim displaytime As Integer = time - 780
            Clock.Text = CStr(minutes) & ":" & CStr(displaytime)

        ElseIf time = 840 Then
            Clock.Text = "14" & ":" & "00"

        ElseIf (time >= 841) And (time <= 849) Then
            Dim minutes As Integer = 14
            Dim displaytime As Integer = time - 840
            Clock.Text = CStr(minutes) & ":" & "0" & CStr(displaytime)

        ElseIf (time >= 850) And (time <= 899) Then
            Dim minutes As Integer = 14
            Dim displaytime As Integer = time - 840
            Clock.Text = CStr(minutes) & ":" & CStr(displaytime)

        ElseIf time = 900 Then
            Clock.Text = "15" & ":" & "00"

        ElseIf (time >= 901) And (time <= 909) Then
            Dim minutes As Integer = 15
            Dim displaytime As Integer = time - 900
            Clock.Text = CStr(minutes) & ":" & "0" & CStr(displaytime)

        ElseIf (time >= 910) And (time <= 959) Then
            Dim minutes As Integer = 15
            Dim displaytime As Integer = time - 900
            ' Example: time = 935 gives minutes 15 and displaytime 35, shown as "15:35".
            Clock.Text = CStr(minutes) & ":" & CStr(displaytime)

        ElseIf time = 960 Then
            Clock.Text = "16" & ":" & "00"

        ElseIf (time >= 961) And (time <= 969) Then
            Dim minutes As Integer = 16
            Dim displaytime As Integer = time - 960
            Clock.Text = CStr(minutes) & ":" & "0" & CStr(displaytime)

        ElseIf (time >= 970) And (time <= 1019) Then
            Dim minutes As Integer = 16
            Dim displaytime As Integer = time - 960
            Clock.Text = CStr(minutes) & ":" & CStr(displaytime)

        ElseIf time = 1020 Then
            Clock.Text = "17" & ":" & "00"

        ElseIf (time >= 1021) And (time <= 1029) Then
            Dim minutes As Integer = 17
            Dim displaytime As Integer = time - 1020
            Clock.Text = CStr(minutes) & ":" & "0" & CStr(displaytime)

        ElseIf (time >= 1030) And (time <= 1079) Then
            Dim minutes As Integer = 17
            Dim displaytime As Integer = time - 1020
            Clock.Text = CStr(minutes) & ":" & CStr(displaytime)

        ElseIf time = 1080 Then
            Clock.Text = "18" & ":" & "00"

        ElseIf (time >= 1081) And (time <= 1089) Then
            Dim minutes As Integer = 18
            Dim displaytime As Integer = time - 1080
            Clock.Text = CStr(minutes) & ":" & "0" & CStr(displaytime)

        ElseIf (time >= 1090) And (time <= 1139) Then
            Dim minutes As Integer = 18
            Dim displaytime As Integer = time - 1080
            Clock.Text = CStr(minutes) & ":" & CStr(displaytime)

        ElseIf time = 1140 Then
            Clock.Text = "19" & ":" & "00"

        ElseIf (time >= 1141) And (time <= 1149) Then
            Dim minutes As Integer = 19
            Dim displaytime As Integer = time - 1140
            Clock.Text = CStr(minutes) & ":" & "0" & CStr(displaytime)

        ElseIf (time >= 1150) And (time <= 1199) Then
            Dim minutes As Integer = 19
            Dim displaytime As Integer = time - 1140
            ' Example: time = 1199 gives minutes 19 and displaytime 59, shown as "19:59", the
            ' highest value formatted from time itself.
            Clock.Text = CStr(minutes) & ":" & CStr(displaytime)

        Else
            ' Any value not matched above, such as time = 1200 or more, shows 20:00. The display
            ' therefore never goes past twenty minutes.
            Clock.Text = "20:00"

        End If

        ' Refresh repaints the label right away rather than waiting for the next paint message.
        ' This lets the new time appear even while the caller keeps the UI thread busy.
        Clock.Refresh()

        ' Every branch above writes the minutes as two characters. The first two characters of
        ' Clock.Text are therefore always the minute string, from "00" to "20". Example: "07:42"
        ' gives minvar = "07".
        Dim minvar As String = Microsoft.VisualBasic.Left(Clock.Text, 2)

        ' Each minute value from 00 to 20 appears in exactly one branch, so tiplabel always gets a
        ' tip. Seven tips rotate, each tied to three minute values, and the tip changes whenever
        ' the shown minute changes. A minute text outside 00 to 20 would leave the previous tip in
        ' place.
        If minvar = "11" Or minvar = "07" Or minvar = "14" Then
            ' The tip colours rotate with the minute groups. Minutes 07, 11 and 14 show white
            ' text, for example.
            tiplabel.ForeColor = Color.White
            tiplabel.Text = "TIP: To make a sub or swap two players' positions, double-click each of their names. Look for the SUB NOW icon to appear when you can sub."
        ElseIf minvar = "12" Or minvar = "20" Or minvar = "15" Then
            ' Minute "20" is only reachable from the Else branch or time = 1200 and above, and it
            ' falls into this orange group.
            tiplabel.ForeColor = Color.Orange
            tiplabel.Text = "TIP: To turn sound on or off, adjust coaches, or tweak autoplay settings, click the OPTIONS button at the top of the page."
        ElseIf minvar = "09" Or minvar = "05" Or minvar = "17" Then
            tiplabel.ForeColor = Color.LightCoral
            tiplabel.Text = "TIP: When a player's minutes turn RED, that player's shot % will be halved until subbed or until the end of the quarter."
        ElseIf minvar = "04" Or minvar = "02" Or minvar = "18" Then
            tiplabel.ForeColor = Color.Gold
            tiplabel.Text = "TIP: When a player's point total turns GOLD (exceeding their PPG), that player's shot % will take a -10 penalty for the rest of the game."
        ElseIf minvar = "08" Or minvar = "03" Or minvar = "10" Then
            tiplabel.ForeColor = Color.Aqua
            tiplabel.Text = "TIP: When a player's point total turns BLUE (doubling their PPG), that player has 'peaked'. Their shot % will be HALVED for the rest of the game."
        ElseIf minvar = "00" Or minvar = "06" Or minvar = "16" Then
            ' Minute "00" covers the last minute of the clock, including the 00:00 shown for zero
            ' or negative time.
            tiplabel.ForeColor = Color.Lime
            tiplabel.Text = "TIP: Use the offensive playcall 'Last Shot 2' or 'Last Shot 3' in the final seconds to hold the ball and take the last shot of the period."
        ElseIf minvar = "19" Or minvar = "01" Or minvar = "13" Then
            tiplabel.ForeColor = Color.Lavender
            tiplabel.Text = "TIP: If a player plays 40 minutes (quarters game) or 35 minutes (halves game), their shooting penalty will be escalated to gold or aqua status."

        End If

    End Sub


#End Region


End Class
