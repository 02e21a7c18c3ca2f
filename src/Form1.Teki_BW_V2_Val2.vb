' Creates, steers and retires pairs of moving shots for numbered owners: the first array index
' names the owner, whose position is ch_Teki1_1_Px/Py, and the second names the shot slot.
' SetTeki1_1_BW_V2_Val2_0_0 advances an owner's counter on each call. Each time the counter
' reaches a multiple of four it has PutTeki1_1_BW_V2_Val2_0_0 place a mirrored pair: slot i on the
' left and slot 20 + i on the right, offset from the owner by amounts that depend on the stage in
' m_Back_No. MoveTeki1_1_BW_V2_Val2_0_0 then updates every active slot once per call. It advances
' the slot's drt timer, bends its heading dr on a stage-specific schedule, steps it 15 units along
' that heading, parks it once it leaves the widened field, and raises ch_Jiki1_1_BonBon when it
' lies inside the ch_Jiki1_1 box. The active flag links the two sides: Put fills only slots whose
' flag is 0, and Move updates only slots whose flag is 1.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Initialises slot Kazu1 of owner Kazu0 only when its active flag is 0, so a slot still in
    ''' flight when its turn comes is left alone and that spawn is skipped. Kazu1 0..19 form the
    ''' left half and 20..39 the right half of each pair. Position is written only for the stage and
    ''' owner combinations below. Any other combination leaves x and y at whatever the slot last
    ''' held, such as the parking spot written by MoveTeki1_1_BW_V2_Val2_0_0.
    ''' </summary>
    Private Sub PutTeki1_1_BW_V2_Val2_0_0(Kazu0 As Integer, Kazu1 As Integer)
        If ch_Teki1_1_BW_V2_Val2_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Stage 2, owner 56: the pair spawns 374 units apart at Px + 15 ± 187, both at Py -
            ' 165.
            If m_Back_No = 2 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) + 15 - 187
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 165
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) + 15 + 187
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 165
                    End If
                End If
            End If
            If m_Back_No = 4 Then
                ' Stage 4, owners 32..35: each half spawns on a radius-80 circle whose centre
                ' moves out from Px + 15 by Rt1_2 + 3.1 * Rt1_3, and the point on the circle turns
                ' with Rt1_10.
                If Kazu0 >= 32 And Kazu0 <= 35 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The -65 - 80 + 160 terms fold to a left centre of (Px + 15 - Rt1_2 - 3.1
                        ' * Rt1_3, Py - 50), and the point sits at angle 180 + 0.8 * Rt1_10
                        ' degrees on that circle. With Rt1_2, Rt1_3 and Rt1_10 all 0 it lands at
                        ' (Px - 65, Py - 50).
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) - 65 - 80 - Me.ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * Me.ch_Teki1_1_Rt1_3(Kazu0) + 160 + 80 * Math.Cos((180 + 0.8 * Me.ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 25 - 33 - 32 + 40 + 80 * Math.Sin((180 + 0.8 * Me.ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' Mirrored centre (Px + 15 + Rt1_2 + 3.1 * Rt1_3, Py - 50) at the opposite
                        ' angle 0.8 * Rt1_10 degrees, so the two points turn together on opposite
                        ' sides. With all three terms 0 it lands at (Px + 95, Py - 50), 160 units
                        ' right of the left point.
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) - 65 + 80 + Me.ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * Me.ch_Teki1_1_Rt1_3(Kazu0) + 80 * Math.Cos(0.8 * Me.ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 25 - 33 - 32 + 40 + 80 * Math.Sin(0.8 * Me.ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                    End If
                End If
                ' Stage 4, owner 56: the pair spawns 326 apart at Px + 15 ± 163, both at Py - 130.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) + 15 - 163
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 175 + 45
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) + 15 + 163
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 175 + 45
                    End If
                End If
            End If
            If m_Back_No = 5 Then
                ' Stage 5, owners 13..15: the spread widens with Rt1_2 (weight 1.6) and Rt1_3
                ' (weight 1.8). With both 0, the left point is at Px - 49 and the right at Px +
                ' 79, 128 apart, both at Py - 222.
                If Kazu0 >= 13 And Kazu0 <= 15 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) - 30 - 45 - 1.6 * Me.ch_Teki1_1_Rt1_2(Kazu0) - 1.8 * Me.ch_Teki1_1_Rt1_3(Kazu0) + 45 - 19
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 15 - 72 + 3 - 138
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) - 30 + 45 + 1.6 * Me.ch_Teki1_1_Rt1_2(Kazu0) + 1.8 * Me.ch_Teki1_1_Rt1_3(Kazu0) + 45 + 19
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 15 - 72 + 3 - 138
                    End If
                End If
                ' Owners 26..29: fixed offsets at Px - 84 and Px + 114 (198 apart), both at Py -
                ' 150, with no dependence on Rt1 values.
                If Kazu0 >= 26 And Kazu0 <= 29 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) - 84
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 65 - 85
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) - 84 + 198
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 65 - 85
                    End If
                End If
                ' Stage 5, owner 56: Px + 15 ± 157, both at Py - 156.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) + 15 - 157
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 165 + 9
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) + 15 + 157
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 165 + 9
                    End If
                End If
            End If
            ' Speed 15 on each axis, used by MoveTeki1_1_BW_V2_Val2_0_0 as the scale on cos and
            ' sin of dr; set only for slots 0..39.
            If Kazu1 >= 0 And Kazu1 <= 39 Then
                Me.ch_Teki1_1_BW_V2_Val2_0_0_dx(Kazu0, Kazu1) = 15
                Me.ch_Teki1_1_BW_V2_Val2_0_0_dy(Kazu0, Kazu1) = 15
            End If
            ' Starting heading of 3 * PI / 2. For every owner that has a schedule,
            ' MoveTeki1_1_BW_V2_Val2_0_0 raises drt to 1 and overwrites this heading before the
            ' first step. So the value only steers slots whose owner and stage match no schedule.
            If Kazu1 >= 0 And Kazu1 <= 39 Then
                Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(Kazu0, Kazu1) = 3 * Math.PI / 2
            End If
            ' These writes apply to any Kazu1, so Kazu1 must be a valid index into every per-slot
            ' array. drt = 0 restarts the turning schedule, and active = 1 hands the slot to
            ' MoveTeki1_1_BW_V2_Val2_0_0 and blocks reinitialising until it is parked.
            Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(Kazu0, Kazu1) = 0
            Me.ch_Teki1_1_BW_V2_Val2_0_0_acnt(Kazu0, Kazu1) = 0
            Me.ch_Teki1_1_BW_V2_Val2_0_0_stf(Kazu0, Kazu1) = 1
            Me.ch_Teki1_1_BW_V2_Val2_0_0_bonbon(Kazu0, Kazu1) = 0
            Me.ch_Teki1_1_BW_V2_Val2_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            Me.ch_Teki1_1_BW_V2_Val2_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Single-slot variant: spawns only slot i when the owner's counter equals 5 * i; for example,
    ''' counter 15 spawns slot 3.
    ''' </summary>
    Private Sub SetPtn1Teki1_1_BW_V2_Val2_0_0(Kazu0 As Integer, i As Integer)
        If Me.ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = 5 * i Then
            Me.PutTeki1_1_BW_V2_Val2_0_0(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Paired variant: when the counter equals 4 * i it spawns slot i and its mirror 20 + i in one
    ''' call; for example, counter 8 spawns slots 2 and 22.
    ''' </summary>
    Private Sub SetPtn4Teki1_1_BW_V2_Val2_0_0(Kazu0 As Integer, i As Integer)
        If Me.ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = 4 * i Then
            Me.PutTeki1_1_BW_V2_Val2_0_0(Kazu0, i)
            Me.PutTeki1_1_BW_V2_Val2_0_0(Kazu0, 20 + i)
        End If
    End Sub
    ''' <summary>
    ''' For owners listed under the current m_Back_No, checks all twenty pair indices against the
    ''' counter. Because 4 * i differs for each i, at most one pair spawns per call.
    ''' </summary>
    Private Sub SetTeki1_1_BW_V2_Val2_0_0(Kazu0 As Integer)
        ' The increment comes before the checks, so within a cycle the checks see counter values
        ' 1..76. Owners not listed below still count up on every call but are never reset here.
        Me.ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) += 1
        If m_Back_No = 2 Then
            If Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    Me.SetPtn4Teki1_1_BW_V2_Val2_0_0(Kazu0, i)
                Next
                ' Counter 76 equals 4 * 19, so the loop above has just fired the last pair (slots
                ' 19 and 39) before the reset, and the pattern repeats every 76 calls.
                If Me.ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) >= 76 Then
                    Me.ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 4 Then
            ' Stage 4 runs the same 76-call cycle for owners 32..35 and 56; only
            ' PutTeki1_1_BW_V2_Val2_0_0 distinguishes their spawn points.
            If (Kazu0 >= 32 And Kazu0 <= 35) Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    Me.SetPtn4Teki1_1_BW_V2_Val2_0_0(Kazu0, i)
                Next
                If Me.ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) >= 76 Then
                    Me.ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 5 Then
            ' Stage 5 applies the cycle to three owner groups; each owner keeps its own counter,
            ' so the groups cycle independently.
            If (Kazu0 >= 13 And Kazu0 <= 15) Or (Kazu0 >= 26 And Kazu0 <= 29) Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    Me.SetPtn4Teki1_1_BW_V2_Val2_0_0(Kazu0, i)
                Next
                If Me.ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) >= 76 Then
                    Me.ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Walks every owner 0..ch_Teki1_1_MAX and slot 0..ch_Teki1_1_BW_V2_Val2_0_0_MAX, acting only
    ''' on active slots. The order matters: turn the heading, step, retire if out of bounds, then
    ''' test against the ch_Jiki1_1 box.
    ''' </summary>
    Private Sub MoveTeki1_1_BW_V2_Val2_0_0()
        For i As Integer = 0 To ch_Teki1_1_MAX
            For j As Integer = 0 To ch_Teki1_1_BW_V2_Val2_0_0_MAX
                If Me.ch_Teki1_1_BW_V2_Val2_0_0_active(i, j) = 1 Then
                    If m_Back_No = 2 Then
                        If i = 56 Then
                            ' drt counts frames since spawn or since the last wrap at 301. Every
                            ' range test below reads the already-incremented value.
                            Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                ' Frames 1..3 pin the left heading at 4.363323129985823 rad. The
                                ' stage 4 branch computes the same value as 250 * PI / 180, that
                                ' is 250 degrees.
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 1 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = 4.363323129985823
                                End If
                                ' Frames 4..23 turn the heading by 0.13962634015954636 rad (8 * PI
                                ' / 180) each. Those 20 steps take 250 degrees down to 90, where
                                ' cos is 0 and sin is 1, so the shot then moves only along +y.
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 23 * 1 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) -= 0.13962634015954636
                                End If
                                ' From frame 24 to 300 the turn slows to 0.015707963267948967 rad
                                ' (PI / 200, or 0.9 degrees) per frame. Over those 277 frames the
                                ' heading moves a further 249.3 degrees.
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 + 1 * 20 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) -= 0.015707963267948967
                                End If
                                ' Wrapping drt to 0 leaves dr untouched this frame. The next frame
                                ' sees drt = 1, which snaps the heading back to its start value,
                                ' so a shot still in bounds repeats the whole path.
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 301 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If
                            ' The right half starts at 5.061454830783555 rad (290 degrees) and
                            ' turns the opposite way by the same amounts, reaching 450, which is
                            ' 90 degrees, after frame 23. Since cos(290 + k) = -cos(250 - k) and
                            ' the sines match, its x motion mirrors its partner's while y stays
                            ' equal.
                            If j >= 20 And j <= 39 Then
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 1 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = 5.061454830783555
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 23 * 1 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) += 0.13962634015954636
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 + 1 * 20 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) += 0.015707963267948967
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 301 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If
                    If m_Back_No = 4 Then
                        ' Owners 32..35 keep the stage 2 timing, but both start angles shift by
                        ' 0.8 * Rt1_10 degrees, re-read on each of frames 1..3. For example,
                        ' Rt1_10 = 25 gives 270 and 310 degrees, so the halves are no longer
                        ' mirror images.
                        If i >= 32 And i <= 35 Then
                            Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 1 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = (250 + 0.8 * Me.ch_Teki1_1_Rt1_10(i)) * Math.PI / 180
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 23 * 1 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) -= 0.13962634015954636
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 + 1 * 20 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) -= 0.015707963267948967
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 301 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 1 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = (290 + 0.8 * Me.ch_Teki1_1_Rt1_10(i)) * Math.PI / 180
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 23 * 1 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) += 0.13962634015954636
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 + 1 * 20 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) += 0.015707963267948967
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 301 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                        ' Owner 56 starts wider, at 3.839724354387525 rad (220 * PI / 180) on the
                        ' left and 5.585053606381854 rad (320 degrees) on the right. It turns 10
                        ' degrees per frame over frames 4..16; those 13 steps bring both halves to
                        ' 90 degrees. From frame 17 to 300 it turns 0.9 degrees per frame.
                        If i = 56 Then
                            Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 1 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = 3.839724354387525
                                End If
                                ' 15 * 1 + 1 is 16, so this band ends one frame before the slow
                                ' band starts at 16 + 1, and no frame falls in both.
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 15 * 1 + 1 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) -= (15 - 5) * Math.PI / 180
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 16 + 1 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) -= 0.015707963267948967
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 301 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 1 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = 5.585053606381854
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 15 * 1 + 1 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) += (15 - 5) * Math.PI / 180
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 16 + 1 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) += 0.015707963267948967
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 301 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If
                    If m_Back_No = 5 Then
                        ' Stage 5 owners 13..15 and 26..29 reuse the stage 2 schedule exactly: 250
                        ' and 290 degree starts, 8 degrees and then 0.9 degrees per frame.
                        If (i >= 13 And i <= 15) Or (i >= 26 And i <= 29) Then
                            Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 1 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = 4.363323129985823
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 23 * 1 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) -= 0.13962634015954636
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 + 1 * 20 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) -= 0.015707963267948967
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 301 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 1 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = 5.061454830783555
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 23 * 1 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) += 0.13962634015954636
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 + 1 * 20 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) += 0.015707963267948967
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 301 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                        ' Stage 5 owner 56 reuses the stage 4 owner 56 schedule: 220 and 320
                        ' degree starts and the 10-degree fast band.
                        If i = 56 Then
                            Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 1 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = 3.839724354387525
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 15 * 1 + 1 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) -= (15 - 5) * Math.PI / 180
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 16 + 1 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) -= 0.015707963267948967
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 301 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 1 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = 5.585053606381854
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 15 * 1 + 1 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) += (15 - 5) * Math.PI / 180
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 16 + 1 And Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) += 0.015707963267948967
                                End If
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 301 Then
                                    Me.ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If
                    ' With dx = dy = 15 this is a 15-unit move per frame; for example, at 90
                    ' degrees x is unchanged and y grows by 15. A slot left at the 3 * PI / 2
                    ' heading instead loses 15 in y each frame.
                    Me.ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) += Me.ch_Teki1_1_BW_V2_Val2_0_0_dx(i, j) * Math.Cos(Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j))
                    Me.ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) += Me.ch_Teki1_1_BW_V2_Val2_0_0_dy(i, j) * Math.Sin(Me.ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j))
                    ' A shot is retired only once it is more than 330 units beyond the horizontal
                    ' span WG .. B270 + WG, or more than 60 beyond the vertical span 0 .. B480.
                    ' Either edge counts, and reaching the limit exactly also retires it.
                    If Me.ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) <= -330 + WG Or Me.ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) >= B270 + WG + 330 Or Me.ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) <= -60 Or Me.ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) >= B480 + 60 Then
                        ' The parked slot sits at x = B270 + 2550, half way down, with zero speed
                        ' and active = 0. That makes it available to PutTeki1_1_BW_V2_Val2_0_0
                        ' again.
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) = B270 + 2550
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) = (Me.B480 - 10) / 2
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_dx(i, j) = 0
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_dy(i, j) = 0
                        Me.ch_Teki1_1_BW_V2_Val2_0_0_active(i, j) = 0
                    End If
                    ' The collision test runs in the same pass as the bounds check, so a shot
                    ' parked just above is tested at its parked coordinates. Shots with x at or
                    ' below 0 are never tested.
                    If Me.ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) > 0 Then
                        ' The test proceeds when ch_Jiki1_1_Active is 1 or ch_Jiki1_1_BonBon is
                        ' still 0. A hit only sets BonBon to 1; it neither deactivates the shot
                        ' nor changes the shot's own bonbon fields, so the shot keeps moving
                        ' afterwards.
                        If Me.ch_Jiki1_1_Active = 1 Or Me.ch_Jiki1_1_BonBon = 0 Then
                            ' The box is 30 wide (Px + 20 .. Px + 50) and 40 tall (Py + 30 .. Py +
                            ' 70), both ends inclusive, and is tested against the shot's single
                            ' point.
                            If Me.ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) >= Me.ch_Jiki1_1_Px + 20 And Me.ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) <= Me.ch_Jiki1_1_Px + 50 Then
                                If Me.ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) >= Me.ch_Jiki1_1_Py + 30 And Me.ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) <= Me.ch_Jiki1_1_Py + 70 Then
                                    Me.ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub
End Class
