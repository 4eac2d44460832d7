' Plays one embedded sound clip for the game event named in the shared SoundIs string, then clears
' that string so the event is not replayed. play_sound reads three Gamecenter members: SoundIs,
' which must hold an event keyword before the call; the Sound flag, which mutes every event except
' silence; and Dice, whose roll picks among clip variants. Each Play call uses background mode, so
' the form carries on without waiting for the clip to finish. SoundIs is the only state written,
' and it ends as "-" after a buzzer, "" after other events, and unchanged after silence.
Imports System.Math

Partial Public Class Gamecenter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A keyword that matches no Case plays nothing but is still cleared by the reset at the end.
    ''' </summary>
    Sub play_sound()
        ' Checked before the Sound flag, so silence plays even with sound off. Exit Sub skips the
        ' reset at the bottom, so SoundIs stays "silence" and every later call plays silence again
        ' until SoundIs is reassigned.
        If SoundIs = "silence" Then
            My.Computer.Audio.Play(My.Resources.silence, AudioPlayMode.Background)
            Exit Sub
        End If

        ' With Sound off nothing plays, but control still reaches the reset below, so the pending
        ' event is discarded rather than kept for later.
        If Sound = False Then

        Else
            ' One roll per call, shared by every weighted Case below; single-clip events ignore
            ' it. Each ranged Select covers every integer from 0 to 102 in exactly one band, so
            ' any roll in that span plays exactly one clip.
            Dim PlaySound As Integer = Dice.Next(1, 101)
            Select Case SoundIs
                Case "swish"
                    ' Eight swish clips with nearly equal bands; a roll of 50 falls in 39 To 51
                    ' and plays swish4.
                    Select Case PlaySound
                        Case 0 To 12
                            My.Computer.Audio.Play(My.Resources.swish1, AudioPlayMode.Background)
                        Case 13 To 25
                            My.Computer.Audio.Play(My.Resources.swish2, AudioPlayMode.Background)
                        Case 26 To 38
                            My.Computer.Audio.Play(My.Resources.swish3, AudioPlayMode.Background)
                        Case 39 To 51
                            My.Computer.Audio.Play(My.Resources.swish4, AudioPlayMode.Background)
                        Case 52 To 65
                            My.Computer.Audio.Play(My.Resources.swish5, AudioPlayMode.Background)
                        Case 66 To 79
                            My.Computer.Audio.Play(My.Resources.swish6, AudioPlayMode.Background)
                        Case 80 To 90
                            My.Computer.Audio.Play(My.Resources.swish7, AudioPlayMode.Background)
                        Case 91 To 102
                            My.Computer.Audio.Play(My.Resources.swish8, AudioPlayMode.Background)
                    End Select

                ' Setting SoundIs to buzzer here makes the reset at the end store "-" instead of
                ' "", the same end state a plain buzzer event leaves.
                Case "swishbuzzer"
                    My.Computer.Audio.Play(My.Resources.buzzerbeater, AudioPlayMode.Background)
                    SoundIs = "buzzer"
                Case "and1"
                    My.Computer.Audio.Play(My.Resources.andonesound, AudioPlayMode.Background)
                Case "horn"
                    My.Computer.Audio.Play(My.Resources.subhorn1, AudioPlayMode.Background)
                Case "buzzer"
                    My.Computer.Audio.Play(My.Resources.buzzer, AudioPlayMode.Background)
                Case "misswhistle"
                    My.Computer.Audio.Play(My.Resources.misswhistlesound, AudioPlayMode.Background)
                Case "missfoul"
                    My.Computer.Audio.Play(My.Resources.missfoulsound, AudioPlayMode.Background)
                Case "make"
                    ' Mixes the eight swish clips with make1 to make3 across eleven bands of about
                    ' nine values each; a roll of 85 falls in 82 To 90 and plays make3.
                    Select Case PlaySound
                        Case 0 To 9
                            My.Computer.Audio.Play(My.Resources.swish1, AudioPlayMode.Background)
                        Case 10 To 18
                            My.Computer.Audio.Play(My.Resources.swish2, AudioPlayMode.Background)
                        Case 19 To 27
                            My.Computer.Audio.Play(My.Resources.swish3, AudioPlayMode.Background)
                        Case 28 To 36
                            My.Computer.Audio.Play(My.Resources.make1, AudioPlayMode.Background)
                        Case 37 To 45
                            My.Computer.Audio.Play(My.Resources.make2, AudioPlayMode.Background)
                        Case 46 To 54
                            My.Computer.Audio.Play(My.Resources.swish4, AudioPlayMode.Background)
                        Case 55 To 63
                            My.Computer.Audio.Play(My.Resources.swish5, AudioPlayMode.Background)
                        Case 64 To 72
                            My.Computer.Audio.Play(My.Resources.swish6, AudioPlayMode.Background)
                        Case 73 To 81
                            My.Computer.Audio.Play(My.Resources.swish7, AudioPlayMode.Background)
                        Case 82 To 90
                            My.Computer.Audio.Play(My.Resources.make3, AudioPlayMode.Background)
                        Case 91 To 102
                            My.Computer.Audio.Play(My.Resources.swish8, AudioPlayMode.Background)
                    End Select
                Case "miss"
                    ' Thirteen miss clips in bands of six to nine values, so miss6 and miss12 come
                    ' up less often; a roll of 44 falls in 41 To 46 and plays miss6.
                    Select Case PlaySound
                        Case 0 To 7
                            My.Computer.Audio.Play(My.Resources.miss1, AudioPlayMode.Background)
                        Case 8 To 15
                            My.Computer.Audio.Play(My.Resources.miss2, AudioPlayMode.Background)
                        Case 16 To 23
                            My.Computer.Audio.Play(My.Resources.miss3, AudioPlayMode.Background)
                        Case 24 To 31
                            My.Computer.Audio.Play(My.Resources.miss4, AudioPlayMode.Background)
                        Case 32 To 40
                            My.Computer.Audio.Play(My.Resources.miss5, AudioPlayMode.Background)
                        Case 41 To 46
                            My.Computer.Audio.Play(My.Resources.miss6, AudioPlayMode.Background)
                        Case 47 To 55
                            My.Computer.Audio.Play(My.Resources.miss7, AudioPlayMode.Background)
                        Case 56 To 63
                            My.Computer.Audio.Play(My.Resources.miss8, AudioPlayMode.Background)
                        Case 64 To 71
                            My.Computer.Audio.Play(My.Resources.miss9, AudioPlayMode.Background)
                        Case 72 To 80
                            My.Computer.Audio.Play(My.Resources.miss10, AudioPlayMode.Background)
                        Case 81 To 87
                            My.Computer.Audio.Play(My.Resources.miss11, AudioPlayMode.Background)
                        Case 88 To 93
                            My.Computer.Audio.Play(My.Resources.miss12, AudioPlayMode.Background)
                        Case 94 To 102
                            My.Computer.Audio.Play(My.Resources.miss13, AudioPlayMode.Background)
                    End Select
                Case "whistle"
                    My.Computer.Audio.Play(My.Resources.whistle, AudioPlayMode.Background)
                Case "steal"
                    ' Three clips in thirds; a roll of 34 plays steal2.
                    Select Case PlaySound
                        Case 0 To 33
                            My.Computer.Audio.Play(My.Resources.steal1, AudioPlayMode.Background)
                        Case 34 To 66
                            My.Computer.Audio.Play(My.Resources.steal2, AudioPlayMode.Background)
                        Case 67 To 102
                            My.Computer.Audio.Play(My.Resources.steal3, AudioPlayMode.Background)
                    End Select
                Case "block"
                    ' Split at 50: a roll of 50 plays block1 and 51 plays block2.
                    Select Case PlaySound
                        Case 0 To 50
                            My.Computer.Audio.Play(My.Resources.block1, AudioPlayMode.Background)
                        Case 51 To 102
                            My.Computer.Audio.Play(My.Resources.block2, AudioPlayMode.Background)
                    End Select
                Case "dunk"
                    ' Same thirds as steal; a roll of 70 falls in 67 To 102 and plays dunk3.
                    Select Case PlaySound
                        Case 0 To 33
                            My.Computer.Audio.Play(My.Resources.dunk1, AudioPlayMode.Background)
                        Case 34 To 66
                            My.Computer.Audio.Play(My.Resources.dunk2, AudioPlayMode.Background)
                        Case 67 To 102
                            My.Computer.Audio.Play(My.Resources.dunk3, AudioPlayMode.Background)
                    End Select
            End Select
        End If
        ' Runs on every path except silence, so each event plays at most once per assignment; a
        ' buzzer leaves "-" so it differs from the "" that every other event leaves.
        If SoundIs = "buzzer" Then
            SoundIs = "-"
        Else
            SoundIs = ""
        End If

    End Sub
End Class
