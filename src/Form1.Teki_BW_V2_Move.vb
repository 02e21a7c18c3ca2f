' Each call moves every active bullet in the ch_Teki1_1_BW_V2_Val0_0_0 pool by one step, retires
' bullets that leave the play area, and flags a hit on the player. m_Back_No picks which shooters
' (first index Ti) have curving bullets. Those bullets turn their angle on a repeating 301-step
' cycle, and bullets of other shooters fly straight at their current angle. Bullets 0–19 and 20–39
' of a shooter turn in mirrored directions. All state is held in place in arrays indexed (Ti, i):
' the step counter drt, the angle dr, the speeds dx/dy, the position x/y and the active flag. Each
' call advances the cycle by exactly one step.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no parameters and returns nothing; every input and output is a Form1 field. The sweep
    ''' logic is repeated in each stage branch, and only the start angle and the shooter set differ
    ''' between copies, so a change to the turn rates or step ranges must be made in every copy.
    ''' </summary>
    Private Sub MoveTeki1_1_BW_V2_Val0_0_0()
        ' Ti runs up to and including ch_Teki1_1_MAX, so the arrays' first dimension must reach
        ' that bound.
        For Ti As Integer = 0 To ch_Teki1_1_MAX
            ' i is also inclusive of its MAX. Only i from 0 to 39 has angle rules below; a bullet
            ' outside those two bands in a curving group still advances drt but keeps its angle.
            For i As Integer = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                ' A slot whose flag is anything but 1 is skipped entirely, with no movement, no
                ' bounds test and no hit test.
                If ch_Teki1_1_BW_V2_Val0_0_0_active(Ti, i) = 1 Then
                    ' Only one m_Back_No branch can match per call, and the Ti sets within each
                    ' branch do not overlap, so drt rises by at most one per bullet per call.
                    If m_Back_No = 1 Then
                        ' Shooters outside these ranges do not advance drt here, so their bullets
                        ' keep their current dr and travel in a straight line.
                        If (Ti >= 16 And Ti <= 19) Or (Ti >= 28 And Ti <= 33) Or (Ti >= 43 And Ti <= 47) Or Ti = 56 Then
                            ' drt is the position within the 301-step cycle. It is incremented
                            ' before the tests, so a bullet whose counter is 0 sees step 1 on this
                            ' call and gets its start angle.
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) += 1
                            ' The first band of twenty bullets turns with a decreasing angle.
                            If i >= 0 And i <= 19 Then
                                ' Steps 1–3 assign rather than add, so whatever dr held before is
                                ' overwritten. At 250°, cos ≈ -0.342 and sin ≈ -0.940.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = 250 * Math.PI / 180.0
                                ' Steps 4–23 are twenty fast turns of 8° each, so the angle
                                ' reaches 250° - 160° = 90° by the end of step 23.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 8 * Math.PI / 180.0
                                ' Steps 24–300 are 277 slow turns of 0.9°, another 249.3°, so the
                                ' angle ends near 90° - 249.3° = -159.3°. The angle is never
                                ' wrapped into 0–360°; only Cos and Sin read it, and they are
                                ' periodic.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 0.9 * Math.PI / 180.0
                                ' On step 301 the angle is left unchanged for this call and the
                                ' counter returns to 0. The next call then reaches step 1 and
                                ' snaps the bullet back to its start angle, so the cycle repeats
                                ' every 301 calls.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                            ' The second band mirrors the first about 270°. It uses the same step
                            ' ranges, but starts at 290° and adds the turns instead of subtracting
                            ' them.
                            If i >= 20 And i <= 39 Then
                                ' cos(290°) ≈ +0.342 is the negation of cos(250°) while the sine
                                ' is the same, so this band moves as the horizontal mirror of the
                                ' first.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = 290 * Math.PI / 180.0
                                ' 290° + 160° = 450°, the same direction as 90°, so both bands
                                ' point the same way at the end of the fast turn.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 8 * Math.PI / 180.0
                                ' The angle ends at 450° + 249.3° = 699.3°, equivalent to 339.3°,
                                ' which is 180° - (-159.3°), the mirror of the first band's end
                                ' angle.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 0.9 * Math.PI / 180.0
                                ' This is the same 301-step reset as the first band, so both bands
                                ' share the cycle length.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                        End If
                    End If
                    ' Stage 2 keeps the fixed 250°/290° start angles of stage 1 but uses a
                    ' different shooter set, taking 0–7 instead of 16–19 and 43–46 instead of
                    ' 43–47.
                    If m_Back_No = 2 Then
                        If (Ti >= 0 And Ti <= 7) Or (Ti >= 28 And Ti <= 33) Or (Ti >= 43 And Ti <= 46) Or Ti = 56 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) += 1
                            If i >= 0 And i <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = 250 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 8 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 0.9 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                            If i >= 20 And i <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = 290 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 8 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 0.9 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                        End If
                    End If
                    ' Stage 3 splits its shooters into two groups. The first offsets the start
                    ' angle by ch_Teki1_1_Rt1_10; the second uses the plain 250°/290°.
                    If m_Back_No = 3 Then
                        If (Ti >= 6 And Ti <= 9) Or (Ti >= 26 And Ti <= 38) Or (Ti >= 40 And Ti <= 45) Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) += 1
                            If i >= 0 And i <= 19 Then
                                ' The offset is 1.5° per unit of ch_Teki1_1_Rt1_10(Ti), read only
                                ' during steps 1–3. For example, a value of 10 starts this band at
                                ' 265° and the mirrored band at 305°, so the two bands are no
                                ' longer symmetric about 270°.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = (250.0 + 1.5 * ch_Teki1_1_Rt1_10(Ti)) * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 8 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 0.9 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                            If i >= 20 And i <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = (290.0 + 1.5 * ch_Teki1_1_Rt1_10(Ti)) * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 8 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 0.9 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                        End If
                        ' Shooters 16–25, 39 and 56 keep the unshifted angles; this set shares no
                        ' Ti with the group above.
                        If (Ti >= 16 And Ti <= 25) Or Ti = 39 Or Ti = 56 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) += 1
                            If i >= 0 And i <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = 250 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 8 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 0.9 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                            If i >= 20 And i <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = 290 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 8 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 0.9 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                        End If
                    End If
                    ' Stage 4 has six shooter groups that do not overlap. They differ in the sign
                    ' and scale of the start-angle offset, and one group also forces a horizontal
                    ' speed.
                    If m_Back_No = 4 Then
                        If Ti >= 0 And Ti <= 3 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) += 1
                            If i >= 0 And i <= 19 Then
                                ' Here ch_Teki1_1_Mr1_1(Ti) is added directly in degrees with no
                                ' scale factor; a value of 20 gives start angles of 270° and 310°.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = (250 + ch_Teki1_1_Mr1_1(Ti)) * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 8 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 0.9 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                            If i >= 20 And i <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = (290 + ch_Teki1_1_Mr1_1(Ti)) * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 8 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 0.9 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                        End If
                        If Ti >= 4 And Ti <= 9 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) += 1
                            If i >= 0 And i <= 19 Then
                                ' The 1.5° offset is subtracted here, turning the start the other
                                ' way; Rt1_10 = 10 gives 235° and 275°.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = (250.0 - 1.5 * ch_Teki1_1_Rt1_10(Ti)) * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 8 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 0.9 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                            If i >= 20 And i <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = (290.0 - 1.5 * ch_Teki1_1_Rt1_10(Ti)) * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 8 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 0.9 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                        End If
                        ' Shooters 10–12 shift the start by +1.5° per unit, the same as stage 3's
                        ' first group.
                        If Ti >= 10 And Ti <= 12 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) += 1
                            If i >= 0 And i <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = (250.0 + 1.5 * ch_Teki1_1_Rt1_10(Ti)) * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 8 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 0.9 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                            If i >= 20 And i <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = (290.0 + 1.5 * ch_Teki1_1_Rt1_10(Ti)) * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 8 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 0.9 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                        End If
                        ' Shooters 13–15 use a smaller scale of 1.2° per unit, subtracted.
                        If Ti >= 13 And Ti <= 15 Then
                            ' dx is forced to 10 on every call for these bullets while dy is left
                            ' as it is, so the horizontal step is always 10·cos(dr), whatever
                            ' speed the bullet was given.
                            ch_Teki1_1_BW_V2_Val0_0_0_dx(Ti, i) = 10
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) += 1
                            If i >= 0 And i <= 19 Then
                                ' With Rt1_10 = 10, the start angles are 238° here and 278° in the
                                ' mirrored band.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = (250.0 - 1.2 * ch_Teki1_1_Rt1_10(Ti)) * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 8 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 0.9 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                            If i >= 20 And i <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = (290.0 - 1.2 * ch_Teki1_1_Rt1_10(Ti)) * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 8 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 0.9 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                        End If
                        ' Shooters 32–39 use the +1.5° per unit offset.
                        If (Ti >= 32 And Ti <= 39) Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) += 1
                            If i >= 0 And i <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = (250.0 + 1.5 * ch_Teki1_1_Rt1_10(Ti)) * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 8 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 0.9 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                            If i >= 20 And i <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = (290.0 + 1.5 * ch_Teki1_1_Rt1_10(Ti)) * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 8 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 0.9 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                        End If
                        ' Shooters 28–31 and 56 use the fixed angles with no offset.
                        If (Ti >= 28 And Ti <= 31) Or Ti = 56 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) += 1
                            If i >= 0 And i <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = 250 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 8 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 0.9 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                            If i >= 20 And i <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = 290 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 8 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 0.9 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                        End If
                    End If
                    ' Stage 5 is a single group with fixed angles, like stages 1 and 2.
                    If m_Back_No = 5 Then
                        If (Ti >= 13 And Ti <= 19) Or (Ti >= 26 And Ti <= 35) Or (Ti >= 44 And Ti <= 47) Or Ti = 56 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) += 1
                            If i >= 0 And i <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = 250 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 8 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) -= 0.9 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                            If i >= 20 And i <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) = 290 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 8 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i) += 0.9 * Math.PI / 180.0
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_0_drt(Ti, i) = 0
                            End If
                        End If
                    End If
                    ' Movement runs for every active bullet, curving or not, after the angle
                    ' update, so a new start angle takes effect on the same call. dx scales only
                    ' the cosine part and dy only the sine part. With dx = dy = 4 at 250°, x
                    ' changes by about -1.37 and y by about -3.76.
                    ch_Teki1_1_BW_V2_Val0_0_0_x(Ti, i) += ch_Teki1_1_BW_V2_Val0_0_0_dx(Ti, i) * Math.Cos(ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i))
                    ch_Teki1_1_BW_V2_Val0_0_0_y(Ti, i) += ch_Teki1_1_BW_V2_Val0_0_0_dy(Ti, i) * Math.Sin(ch_Teki1_1_BW_V2_Val0_0_0_dr(Ti, i))
                    ' The bullet is out of the area when it passes 330 beyond the left edge offset
                    ' WG, 330 beyond B270 + WG on the right, 60 above 0, or 60 below B480. The
                    ' bounds are inclusive, so landing exactly on a limit also retires the bullet.
                    If ch_Teki1_1_BW_V2_Val0_0_0_x(Ti, i) <= -330 + WG Or ch_Teki1_1_BW_V2_Val0_0_0_x(Ti, i) >= B270 + WG + 330 Or ch_Teki1_1_BW_V2_Val0_0_0_y(Ti, i) <= -60 Or ch_Teki1_1_BW_V2_Val0_0_0_y(Ti, i) >= B480 + 60 Then
                        ' A retired bullet is parked at a fixed spot with zero speed. The step
                        ' counter and angle are not cleared here, so they keep their last values.
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Ti, i) = B270 + 2550
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Ti, i) = (B480 - 10) / 2.0
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Ti, i) = 0
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Ti, i) = 0
                        ' Clearing the flag makes the active test skip this slot from the next
                        ' call on; the rest of this call still runs for it.
                        ch_Teki1_1_BW_V2_Val0_0_0_active(Ti, i) = 0
                    End If
                    ' The hit test considers only bullets with a positive x. It also runs on the
                    ' call in which a bullet is retired, using the parked position.
                    If ch_Teki1_1_BW_V2_Val0_0_0_x(Ti, i) > 0 Then
                        ' The test is skipped only when the player flag is not 1 and BonBon is
                        ' already non-zero.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is offset from the player's origin. It is 30 units wide
                            ' (Px+20 to Px+50) and 40 tall (Py+30 to Py+70), with both ends
                            ' inclusive.
                            If ch_Teki1_1_BW_V2_Val0_0_0_x(Ti, i) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_V2_Val0_0_0_x(Ti, i) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_y(Ti, i) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_V2_Val0_0_0_y(Ti, i) <= ch_Jiki1_1_Py + 70 Then
                                    ' This only sets the flag. The bullet stays active and keeps
                                    ' moving, and nothing here clears BonBon, so later hits in the
                                    ' same call just set it again.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

End Class
