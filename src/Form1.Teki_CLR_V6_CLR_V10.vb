' Spawns, steers, moves, hit-tests and draws two families of bullets. Each family is held in
' arrays indexed by emitter and slot, with the current stage read from m_Back_No. For the first
' family, the tick routine advances a per-emitter counter and offers it to twenty pattern indices.
' Move then turns each bullet by slot block, integrates its position along angle dr, parks bullets
' that leave the play area and flags a player hit, and Draw renders each live bullet rotated to
' its heading. For the second family, Init parks every slot, the tick routine fires ten-slot waves
' on multiples of 5, and Put places each bullet left or right of its emitter and launches it.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Teki1_1=====================================================================================
    Private Sub SetTeki1_1_CLR_V6_Val0_0_0(ByVal Kazu0 As Integer)
        ' The emitter's counter rises before the stage checks, so the pattern calls below see the
        ' new value; after a wrap to 0 the next call sees 1.
        ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) += 1
        ' Stages 2 and 3 fire only from emitter 56, and stage 4 adds emitters 28 to 31. For any
        ' other stage or emitter the counter still rises, but no pattern runs and it is not
        ' wrapped here.
        If m_Back_No = 2 Then
            If Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    ' Each of the twenty pattern indices 0 to 19 is checked against the same
                    ' counter value every tick.
                    SetPtn2Teki1_1_CLR_V6_Val0_0_0(Kazu0, i)
                Next
                ' The wrap comes after the pattern calls, so the value 95 is still offered to them
                ' before the cycle restarts.
                If ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 3 Then
            If Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn2Teki1_1_CLR_V6_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 4 Then
            ' In stage 4 the emitters 28 to 31 share this routine with emitter 56, and each keeps
            ' its own counter.
            If (Kazu0 >= 28 And Kazu0 <= 31) Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn2Teki1_1_CLR_V6_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub
    '--------------------------------------------------------------------------------------------
    Private Sub MoveTeki1_1_CLR_V6_Val0_0_0()
        Dim i, j As Integer
        ' Every emitter and slot is scanned, but only slots whose active flag is 1 are turned,
        ' moved and hit-tested.
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_CLR_V6_Val0_0_0_MAX
                If ch_Teki1_1_CLR_V6_Val0_0_0_active(i, j) = 1 Then
                    ' Turning applies only to the emitter and stage pairs that the tick routine
                    ' fires from. Any other active bullet keeps its current dr and flies straight.
                    If (m_Back_No = 2 And i = 56) Or (m_Back_No = 3 And i = 56) Or (m_Back_No = 4 And ((i >= 28 And i <= 31) Or (i = 56))) Then
                        ' drt is a per-bullet frame timer. It is incremented before the phase
                        ' tests, so the first frame after it was 0 falls in the 1 to 3 phase.
                        ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) += 1
                        ' Slots are steered in blocks of 20. Blocks 0-19, 20-39 and 40-59 start at
                        ' 70, 78 and 86 degrees and turn by minus one degree per frame. Blocks
                        ' 60-79, 80-99 and 100-119 start at the mirrored 110, 102 and 94 degrees
                        ' and turn by plus one, so paired blocks stay reflections about 90
                        ' degrees. Slots above 119 get no turning.
                        If j >= 0 And j <= 19 Then
                            ' For drt 1 to 3 the angle is pinned to the block's start value, which
                            ' discards whatever angle was left from the previous sweep.
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) = 70 * m_PAI / 180.0
                            ' The 4 to 13 and 14 to 300 ranges apply the same one-degree step, so
                            ' the angle falls steadily from drt 4 through 300.
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) -= 1 * m_PAI / 180.0
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) -= 1 * m_PAI / 180.0
                            ' At drt 301 the timer returns to 0 after this frame's angle is
                            ' already fixed. The next frame snaps back to the start angle, so the
                            ' sweep repeats every 301 frames.
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        If j >= 20 And j <= 39 Then
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) = 78 * m_PAI / 180.0
                            ' Example: slot 25 at drt 50 has been stepped 47 times (drt 4 to 50),
                            ' so dr equals 78 − 47 = 31 degrees, held in radians.
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) -= 1 * m_PAI / 180.0
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) -= 1 * m_PAI / 180.0
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        If j >= 40 And j <= 59 Then
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) = 86 * m_PAI / 180.0
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) -= 1 * m_PAI / 180.0
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) -= 1 * m_PAI / 180.0
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        If j >= 60 And j <= 79 Then
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) = 110 * m_PAI / 180.0
                            ' From block 60 on the step is positive, so these bullets curve the
                            ' opposite way to those in blocks 0 to 59.
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) += 1 * m_PAI / 180.0
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) += 1 * m_PAI / 180.0
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        If j >= 80 And j <= 99 Then
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) = 102 * m_PAI / 180.0
                            ' Example: slot 85 at drt 50 reaches 102 + 47 = 149 degrees, the
                            ' mirror of slot 25's 31 degrees about 90.
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) += 1 * m_PAI / 180.0
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) += 1 * m_PAI / 180.0
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        If j >= 100 And j <= 119 Then
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) = 94 * m_PAI / 180.0
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) += 1 * m_PAI / 180.0
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) += 1 * m_PAI / 180.0
                            If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_CLR_V6_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If
                    ' Position advances by dx·cos(dr) and dy·sin(dr). A dr of π/2 moves only along
                    ' y, and since bitmap y grows downward, a positive sine carries the bullet
                    ' down the canvas.
                    ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) += ch_Teki1_1_CLR_V6_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j))
                    ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j) += ch_Teki1_1_CLR_V6_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j))
                    ' The play area is offset horizontally by WG and padded by 60 pixels on every
                    ' side before a bullet counts as gone.
                    If ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) <= -60 + WG Or
                       ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) >= B270 + WG + 60 Or
                       ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j) <= -60.0 Or
                       ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j) >= B480 + 60 Then
                        ' The slot is parked at the same distant point Init uses, its speed is
                        ' zeroed and active is cleared to free it. The hit test below still runs
                        ' this frame against the parked coordinates.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) = B270 + 2550
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_CLR_V6_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_CLR_V6_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_CLR_V6_Val0_0_0_active(i, j) = 0
                    End If
                    ' Hit testing is skipped while x is at or left of 0.
                    If ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) > 0.0 Then
                        ' The test runs when the player's active flag is 1 or when no hit is
                        ' recorded yet; either condition alone is enough.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box spans Px + 20 to Px + 50 and Py + 30 to Py + 70, bounds
                            ' inclusive. A hit only sets ch_Jiki1_1_BonBon to 1 and leaves the
                            ' bullet active and moving.
                            If ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub
    '--------------------------------------------------------------------------------------------
    Private Sub DrawTeki1_1_CLR_V6_Val0_0_0(ByVal CanvasWork As Bitmap)
        Dim GR1 As Graphics
        Dim i, j As Integer
        ' Drawing uses the same stage and emitter choice as the turning in Move: emitter 56 in
        ' stages 2 and 3, and emitters 28 to 31 plus 56 in stage 4. Each case picks its own sprite
        ' and size.
        If m_Back_No = 2 Then
            For i = 56 To 56
                For j = 0 To ch_Teki1_1_CLR_V6_Val0_0_0_MAX
                    If ch_Teki1_1_CLR_V6_Val0_0_0_active(i, j) = 1 Then
                        ' Slots whose bonbon flag is nonzero are hidden here but are still moved
                        ' and hit-tested by Move.
                        If ch_Teki1_1_CLR_V6_Val0_0_0_bonbon(i, j) = 0 Then
                            Dim mat As New System.Drawing.Drawing2D.Matrix()
                            ' The sprite rotates about the bullet centre by dr in degrees minus
                            ' 90, so the stored image matches a bullet heading at dr = 90 degrees
                            ' (rotation 0). CInt rounds the angle to whole degrees.
                            mat.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) * 180.0 / m_PAI), New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j))))
                            ' A new Graphics is made per bullet because each needs its own
                            ' transform. It and the Matrix are disposed straight after drawing to
                            ' release their GDI+ resources.
                            GR1 = Graphics.FromImage(CanvasWork)
                            GR1.Transform = mat
                            ' The destination is centred on (x, y) by subtracting half of 16 by
                            ' 46. The source rectangle has the same size at the image's top-left,
                            ' so the sprite is copied unscaled.
                            GR1.DrawImage(PicBoss02_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) - 8), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j) - 23)), New Size(16, 46)), New Rectangle(New Point(0, 0), New Size(16, 46)), GraphicsUnit.Pixel)
                            GR1.Dispose()
                            mat.Dispose()
                        End If
                    End If
                Next
            Next
        End If
        If m_Back_No = 3 Then
            For i = 56 To 56
                For j = 0 To ch_Teki1_1_CLR_V6_Val0_0_0_MAX
                    If ch_Teki1_1_CLR_V6_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_CLR_V6_Val0_0_0_bonbon(i, j) = 0 Then
                            Dim mat As New System.Drawing.Drawing2D.Matrix()
                            mat.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) * 180.0 / m_PAI), New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j))))
                            GR1 = Graphics.FromImage(CanvasWork)
                            GR1.Transform = mat
                            ' Stage 3 uses an 18 by 42 sprite, centred by offsets 9 and 21.
                            GR1.DrawImage(PicBoss03_Val04.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) - 9), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j) - 21)), New Size(18, 42)), New Rectangle(New Point(0, 0), New Size(18, 42)), GraphicsUnit.Pixel)
                            GR1.Dispose()
                            mat.Dispose()
                        End If
                    End If
                Next
            Next
        End If
        If m_Back_No = 4 Then
            ' Stage 4 first draws emitters 28 to 31 with a 22 by 48 sprite, then emitter 56 with
            ' the same sprite stage 3 uses.
            For i = 28 To 31
                For j = 0 To ch_Teki1_1_CLR_V6_Val0_0_0_MAX
                    If ch_Teki1_1_CLR_V6_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_CLR_V6_Val0_0_0_bonbon(i, j) = 0 Then
                            Dim mat As New System.Drawing.Drawing2D.Matrix()
                            mat.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) * 180.0 / m_PAI), New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j))))
                            GR1 = Graphics.FromImage(CanvasWork)
                            GR1.Transform = mat
                            GR1.DrawImage(PicSt4_Szak7_Hou0_6_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) - 11), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j) - 24)), New Size(22, 48)), New Rectangle(New Point(0, 0), New Size(22, 48)), GraphicsUnit.Pixel)
                            GR1.Dispose()
                            mat.Dispose()
                        End If
                    End If
                Next
            Next
            For i = 56 To 56
                For j = 0 To ch_Teki1_1_CLR_V6_Val0_0_0_MAX
                    If ch_Teki1_1_CLR_V6_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_CLR_V6_Val0_0_0_bonbon(i, j) = 0 Then
                            Dim mat As New System.Drawing.Drawing2D.Matrix()
                            mat.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) * 180.0 / m_PAI), New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j))))
                            GR1 = Graphics.FromImage(CanvasWork)
                            GR1.Transform = mat
                            GR1.DrawImage(PicBoss03_Val04.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) - 9), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j) - 21)), New Size(18, 42)), New Rectangle(New Point(0, 0), New Size(18, 42)), GraphicsUnit.Pixel)
                            GR1.Dispose()
                            mat.Dispose()
                        End If
                    End If
                Next
            Next
        End If
    End Sub
    '--------------------------------------------------------------------------------------------
    Private Sub InitTeki1_1_CLR_V10_Val0_0_0()
        ' Every slot of every emitter is returned to the parked point with zero speed, angle,
        ' timers and flags, and each emitter's counter is set to 0. Running this before the first
        ' tick lets Put see every slot as free.
        For i As Integer = 0 To ch_Teki1_1_MAX
            For j As Integer = 0 To ch_Teki1_1_CLR_V10_Val0_0_0_MAX
                ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) = B270 + 2550
                ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_CLR_V10_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_active(i, j) = 0
            Next
            ch_Teki1_1_CLR_V10_Val0_0_0_cnt(i) = 0
        Next
    End Sub
    '--------------------------------------------------------------------------------------------
    Private Sub PutTeki1_1_CLR_V10_Val0_0_0(ByVal Kazu0 As Integer,
                                      ByVal Kazu1 As Integer)
        ' A slot is launched only while inactive, so calling Put on a live bullet leaves it
        ' untouched.
        If ch_Teki1_1_CLR_V10_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Spawn points form mirror pairs about Px + 15: slots 0 to 99 go on the left and slots
            ' 100 up to the maximum on the right. The stage and emitter fix the horizontal offset
            ' and the height.
            If m_Back_No = 1 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ' Example: with Px = 300 and Py = 100, slot 10 spawns at x = 315 − 177 =
                        ' 138, y = 100 − 165 + 258 = 193, and slot 110 at x = 492.
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 177
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 258
                    End If
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 177
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 258
                    End If
                End If
            End If
            If m_Back_No = 2 Then
                If Kazu0 >= 43 And Kazu0 <= 46 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ' The gap widens with the emitter's Rt1_2, Rt1_3 and Rt1_4 values. The
                        ' left point is Px + 15 − (50 + 1.4·Rt1_2 + 4.5·Rt1_3 + 5.9·Rt1_4), the
                        ' right point mirrors it, and y is Py + 240. With all three at 0 the
                        ' points are Px − 35 and Px + 65.
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 1.4 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0) - 5.9 * ch_Teki1_1_Rt1_4(Kazu0) + 50
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 44 - 65 + 400
                    End If
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 1.4 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 5.9 * ch_Teki1_1_Rt1_4(Kazu0) + 50
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 44 - 65 + 400
                    End If
                End If
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 158
                        ' Stage 2's emitter 56 uses a half-gap of 158 at height Py + 86.
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 251
                    End If
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 158
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 251
                    End If
                End If
            End If
            If m_Back_No = 3 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 94
                        ' Stage 3 places the pair closer, at ±94, and lower, at Py + 187.
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 352
                    End If
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 94
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 352
                    End If
                End If
            End If
            If m_Back_No = 4 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 124
                        ' Stage 4 uses a base of Py − 175 rather than − 165, giving a spawn height
                        ' of Py + 126 and a half-gap of 124.
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 301
                    End If
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 124
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 301
                    End If
                End If
            End If
            ' If no stage and emitter case above matched, x and y keep whatever they held,
            ' normally the parked point. Every launch then gets speed 14 on both axes.
            If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX Then
                ch_Teki1_1_CLR_V10_Val0_0_0_dx(Kazu0, Kazu1) = 14
                ch_Teki1_1_CLR_V10_Val0_0_0_dy(Kazu0, Kazu1) = 14
            End If
            If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX Then
                ' A dr of π/2 makes each new bullet start straight down the canvas.
                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Kazu0, Kazu1) = m_PAI / 2.0
            End If
            ' Timers and hit state are cleared and stf is set to 1. active is set last, once the
            ' slot is fully prepared.
            ch_Teki1_1_CLR_V10_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V10_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V10_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V10_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V10_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    '--------------------------------------------------------------------------------------------
    Private Sub SetPtn2Teki1_1_CLR_V10_Val0_0_0(ByVal Kazu0 As Integer,
                                                ByVal i As Integer)
        ' A wave fires only on the tick when the emitter's counter equals 5 × i, so index i acts
        ' at most once per counter cycle.
        If ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) = 5 * i Then
            ' Ten slots spaced 20 apart launch together: i to i + 80 lie in 0 to 99 and spawn on
            ' the left, i + 100 to i + 180 on the right. Example: count 35 gives i = 7, so slots
            ' 7, 27, 47, 67 and 87 go left and 107 to 187 go right. Index 19 reaches slot 199, so
            ' the slot dimension must hold at least that.
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, i)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, i + 20)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, i + 40)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, i + 60)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, i + 80)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, i + 100)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, i + 120)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, i + 140)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, i + 160)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, i + 180)
        End If
    End Sub
    '--------------------------------------------------------------------------------------------
    Private Sub SetTeki1_1_CLR_V10_Val0_0_0(ByVal Kazu0 As Integer)
        ' The counter rises before the checks, so from a reset the values offered run 1 to 95, and
        ' waves fire at counts 5, 10, up to 95.
        ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            If Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn2Teki1_1_CLR_V10_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        ' Stage 2 fires from emitters 43 to 46 as well as 56; stages 1, 3 and 4 use only emitter
        ' 56.
        If m_Back_No = 2 Then
            If (Kazu0 >= 43 And Kazu0 <= 46) Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn2Teki1_1_CLR_V10_Val0_0_0(Kazu0, i)
                Next
                ' The counter wraps only for emitters and stages listed here; elsewhere it keeps
                ' climbing without firing.
                If ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 3 Then
            If Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn2Teki1_1_CLR_V10_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 4 Then
            If Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn2Teki1_1_CLR_V10_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub
    'Teki1_1=====================================================================================
End Class
