' Fires and moves radial rings of bullets for enemies indexed by Kazu0. Each enemy owns a row of
' bullet slots in two-dimensional (enemy, slot) arrays. SetTeki1_1_V36_Val0_0_0 runs for one
' enemy: for the indices that the current m_Back_No selects, it advances that enemy's tick counter
' and lets Put_Ptn_Teki1_1_V36_Val0_0_0 launch the one slot whose turn it is, in both the Val0_0_0
' and Val0_0_1 sets. PutTeki1_1_V36_Val0_0_1 places a slot at an emitter point derived from the
' enemy's Px/Py and per-enemy values, aims it at a base angle plus 10 degrees per slot number, and
' arms it. The two Move routines advance each armed slot along its angle, park slots that leave
' the play area, and set ch_Jiki1_1_BonBon to 1 when a bullet enters the player's hit box.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    '自機メイン

    'メイン

    Private Sub Put_Ptn_Teki1_1_V36_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)
        ' Slot ie1 launches only on the tick where the counter equals 2 + 2*ie1, so slot 0 fires
        ' at count 2, slot 1 at 4 and slot 35 at 72. On count 0 and on odd counts nothing
        ' launches, which gives one shot every second tick.
        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) <> 2 + ie1 * 2 Then
            Exit Sub
        End If

        ' Both slot sets get the same enemy and slot indices, so slot ie1 of Val0_0_0 and slot ie1
        ' of Val0_0_1 fire on the same tick.
        Call PutTeki1_1_V36_Val0_0_0(Kazu0, ie1)


        Call PutTeki1_1_V36_Val0_0_1(Kazu0, ie1)
    End Sub
    ''' <summary>
    ''' Advances the ring counter of enemy Kazu0 and offers every slot to
    ''' Put_Ptn_Teki1_1_V36_Val0_0_0, which launches at most the one slot that matches the new
    ''' count. Each m_Back_No from 1 to 5 has its own list of firing enemy indices. Any other
    ''' m_Back_No, or an index outside the list, leaves the counter untouched, so that enemy never
    ''' fires.
    ''' </summary>
    Private Sub SetTeki1_1_V36_Val0_0_0(ByVal Kazu0 As Integer)
        Dim i0 As Integer
        Dim i1 As Integer
        Dim i2 As Integer
        Dim i3 As Integer
        Dim i4 As Integer


        If m_Back_No = 1 Then
            ' VB's And binds tighter than Or, so this reads as a union of ranges: 28–33, 43–47 and
            ' the single index 56, written as the range 56 to 56.
            If Kazu0 >= 28 And Kazu0 <= 33 Or Kazu0 >= 43 And Kazu0 <= 47 Or Kazu0 >= 56 And Kazu0 <= 56 Then
                ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) + 1
                For i3 = 0 To ch_Teki1_1_V36_Val0_0_0_MAX
                    Call Put_Ptn_Teki1_1_V36_Val0_0_0(Kazu0, i3)
                Next i3
                ' The counter is incremented before the slot loop and reset after it, so count 72
                ' is still seen once and can launch slot 35 before the counter wraps to 0. The
                ' next cycle runs 1, then 2 (slot 0), and so on, for a 72-tick period.
                If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 3 * 24 Then
                    ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 2 Then
            If Kazu0 >= 0 And Kazu0 <= 3 Or Kazu0 >= 16 And Kazu0 <= 19 Or Kazu0 >= 28 And Kazu0 <= 33 Or Kazu0 >= 40 And Kazu0 <= 42 Or Kazu0 >= 56 And Kazu0 <= 56 Then
                ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) + 1
                For i2 = 0 To ch_Teki1_1_V36_Val0_0_0_MAX
                    Call Put_Ptn_Teki1_1_V36_Val0_0_0(Kazu0, i2)
                Next i2
                If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 3 * 24 Then
                    ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 3 Then
            If Kazu0 >= 0 And Kazu0 <= 38 Or Kazu0 >= 40 And Kazu0 <= 45 Or Kazu0 >= 56 And Kazu0 <= 56 Then
                ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) + 1
                For i0 = 0 To ch_Teki1_1_V36_Val0_0_0_MAX
                    Call Put_Ptn_Teki1_1_V36_Val0_0_0(Kazu0, i0)
                Next i0
                If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 3 * 24 Then
                    ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 4 Then
            If Kazu0 >= 0 And Kazu0 <= 12 Or Kazu0 >= 16 And Kazu0 <= 27 Or Kazu0 >= 28 And Kazu0 <= 31 Or Kazu0 >= 56 And Kazu0 <= 56 Then
                ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) + 1
                For i1 = 0 To ch_Teki1_1_V36_Val0_0_0_MAX
                    Call Put_Ptn_Teki1_1_V36_Val0_0_0(Kazu0, i1)
                Next i1
                If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 3 * 24 Then
                    ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 5 Then
            If Kazu0 >= 13 And Kazu0 <= 19 Or Kazu0 >= 56 And Kazu0 <= 56 Then
                ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) + 1
                For i4 = 0 To ch_Teki1_1_V36_Val0_0_0_MAX
                    Call Put_Ptn_Teki1_1_V36_Val0_0_0(Kazu0, i4)
                Next i4
                If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 3 * 24 Then
                    ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Advances every active Val0_0_0 bullet by one tick, parks those that leave the play area and
    ''' tests the rest against the player, using the same rules as MoveTeki1_1_V36_Val0_0_1.
    ''' </summary>
    Private Sub MoveTeki1_1_V36_Val0_0_0()
        Dim i1 As Integer
        Dim i2 As Integer
        For i1 = 0 To ch_Teki1_1_MAX
            For i2 = 0 To ch_Teki1_1_V36_Val0_0_0_MAX
                If ch_Teki1_1_V36_Val0_0_0_active(i1, i2) = 1 Then
                    ' x and y both step from the same angle dr, in radians. When dx equals dy the
                    ' bullet moves in a straight line at speed dx; unequal values would scale its
                    ' path along one axis.
                    ch_Teki1_1_V36_Val0_0_0_x(i1, i2) = ch_Teki1_1_V36_Val0_0_0_x(i1, i2) + ch_Teki1_1_V36_Val0_0_0_dx(i1, i2) * System.Math.Cos(ch_Teki1_1_V36_Val0_0_0_dr(i1, i2))
                    ch_Teki1_1_V36_Val0_0_0_y(i1, i2) = ch_Teki1_1_V36_Val0_0_0_y(i1, i2) + ch_Teki1_1_V36_Val0_0_0_dy(i1, i2) * System.Math.Sin(ch_Teki1_1_V36_Val0_0_0_dr(i1, i2))

                    ' A bullet is retired once it is 60 units or more past any edge: left edge at
                    ' WG, right edge at B270 + WG, top at 0, bottom at B480.
                    If ch_Teki1_1_V36_Val0_0_0_x(i1, i2) <= -60 + WG Or ch_Teki1_1_V36_Val0_0_0_x(i1, i2) >= B270 + WG + 60 Or ch_Teki1_1_V36_Val0_0_0_y(i1, i2) <= -60 Or ch_Teki1_1_V36_Val0_0_0_y(i1, i2) >= B480 + 60 Then
                        ' Parking uses the same position and zero speed that
                        ' InitTeki1_1_V36_Val0_0_1 sets, so a retired slot stays still until a Put
                        ' call relaunches it.
                        ch_Teki1_1_V36_Val0_0_0_x(i1, i2) = B270 + 2550
                        ch_Teki1_1_V36_Val0_0_0_y(i1, i2) = (B480 - 10) / 2
                        ch_Teki1_1_V36_Val0_0_0_dx(i1, i2) = 0
                        ch_Teki1_1_V36_Val0_0_0_dy(i1, i2) = 0
                        ch_Teki1_1_V36_Val0_0_0_active(i1, i2) = 0
                    End If

                    'メイン
                    If ch_Teki1_1_V36_Val0_0_0_x(i1, i2) > 0 Then '気持ち的にマイナスだけ省く
                        ' Hit tests run while the player is active or not yet flagged as hit. A
                        ' second hit in the same tick only sets ch_Jiki1_1_BonBon to 1 again.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is 10 wide and 40 tall relative to the player origin,
                            ' with inclusive bounds: x from Px+20 to Px+30 and y from Py+30 to
                            ' Py+70. With the player at (100, 200), a bullet at (125, 250) hits
                            ' and one at (131, 250) misses.
                            If ch_Teki1_1_V36_Val0_0_0_x(i1, i2) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V36_Val0_0_0_x(i1, i2) <= ch_Jiki1_1_Px + 30 Then
                                If ch_Teki1_1_V36_Val0_0_0_y(i1, i2) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V36_Val0_0_0_y(i1, i2) <= ch_Jiki1_1_Py + 70 Then
                                    '今の所雑魚と弾しかないから
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next i2
        Next i1

    End Sub

    ''' <summary>
    ''' Puts every Val0_0_1 slot of every enemy back in the parked, motionless, inactive state and
    ''' zeroes each enemy's ch_Teki1_1_V36_Val0_0_1_cnt. Both loop bounds are inclusive, so
    ''' ch_Teki1_1_MAX + 1 enemies and ch_Teki1_1_V36_Val0_0_1_MAX + 1 slots per enemy are reset.
    ''' </summary>
    Private Sub InitTeki1_1_V36_Val0_0_1()
        Dim i1 As Integer
        Dim i2 As Integer
        For i1 = 0 To ch_Teki1_1_MAX
            For i2 = 0 To ch_Teki1_1_V36_Val0_0_1_MAX
                ch_Teki1_1_V36_Val0_0_1_x(i1, i2) = B270 + 2550
                ch_Teki1_1_V36_Val0_0_1_y(i1, i2) = (B480 - 10) / 2
                ch_Teki1_1_V36_Val0_0_1_dx(i1, i2) = 0
                ch_Teki1_1_V36_Val0_0_1_dy(i1, i2) = 0
                ch_Teki1_1_V36_Val0_0_1_dr(i1, i2) = 0
                ch_Teki1_1_V36_Val0_0_1_drt(i1, i2) = 0
                ch_Teki1_1_V36_Val0_0_1_acnt(i1, i2) = 0
                ch_Teki1_1_V36_Val0_0_1_bonbon(i1, i2) = 0
                ch_Teki1_1_V36_Val0_0_1_bonbon_cnt(i1, i2) = 0
                ch_Teki1_1_V36_Val0_0_1_active(i1, i2) = 0
            Next i2
            ch_Teki1_1_V36_Val0_0_1_cnt(i1) = 0
        Next i1

    End Sub
    ''' <summary>
    ''' Launches slot Kazu1 of enemy Kazu0. The emitter point and base angle depend on m_Back_No and
    ''' on the index range Kazu0 falls in. Speed and the per-bullet counters are set the same way
    ''' for every case.
    ''' </summary>
    Private Sub PutTeki1_1_V36_Val0_0_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' A slot still in flight is not relaunched. If it has not left the play area when its tick
        ' comes round again, that shot is skipped for the cycle.
        If ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                If Kazu0 >= 28 And Kazu0 <= 33 Then
                    ' Fixed emitter at (Px + 50, Py + 8).
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 35
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 7
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ' The base angle is 270° plus 10° per slot, so slots 0–35 cover one full
                        ' turn. Slot 0 is at 270° (toward −y), slot 9 at 360° (toward +x), slot 18
                        ' at 450°, which equals 90° (toward +y), and slot 27 at 180° (toward −x).
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * System.Math.PI / 180 + 10 * Kazu1 * System.Math.PI / 180

                    End If
                End If
                If Kazu0 >= 43 And Kazu0 <= 47 Then
                    ' The emitter x grows linearly with the enemy's Rt1_2, Rt1_3 and Rt1_4; the
                    ' constants sum to Px + 83. With all three at 10, x = Px + 83 + 7 + 45 + 43 =
                    ' Px + 178.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 4.3 * ch_Teki1_1_Rt1_4(Kazu0) + 68
                    ' The constants reduce to Py + 6.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 40 - 94 + 182
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * System.Math.PI / 180 + 10 * Kazu1 * System.Math.PI / 180
                    End If
                End If
                If Kazu0 >= 56 And Kazu0 <= 56 Then
                    ' Enemy 56 uses a fixed point, here (Px + 137, Py + 12), and each m_Back_No
                    ' gives it a different offset.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 122
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 177
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * System.Math.PI / 180 + 10 * Kazu1 * System.Math.PI / 180
                    End If
                End If
            End If

            If m_Back_No = 2 Then
                If Kazu0 >= 0 And Kazu0 <= 3 Then
                    ' Fixed emitter at (Px + 53, Py + 36).
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 38
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 36
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * System.Math.PI / 180 + 10 * Kazu1 * System.Math.PI / 180
                    End If
                End If
                If Kazu0 >= 16 And Kazu0 <= 19 Then
                    ' Indices 16–19 and 28–33 share this formula: x = Px + 84 + 1.4·Rt1_2 +
                    ' 4.5·Rt1_3 and y = Py + 3.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 40 + 29
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 44 + 98
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * System.Math.PI / 180 + 10 * Kazu1 * System.Math.PI / 180

                    End If
                End If
                If Kazu0 >= 28 And Kazu0 <= 33 Then
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 40 + 29
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 44 + 98
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * System.Math.PI / 180 + 10 * Kazu1 * System.Math.PI / 180

                    End If
                End If
                If Kazu0 >= 40 And Kazu0 <= 42 Then
                    ' x = Px + 115 + 0.7·Rt1_2 + 4.7·Rt1_3, and y reduces to Py − 51.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 4.7 * ch_Teki1_1_Rt1_3(Kazu0) + 100
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 48 - 42 - 61 + 100
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * System.Math.PI / 180 + 10 * Kazu1 * System.Math.PI / 180

                    End If
                End If
                If Kazu0 >= 56 And Kazu0 <= 56 Then
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 89

                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 183
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * System.Math.PI / 180 + 10 * Kazu1 * System.Math.PI / 180
                    End If
                End If
            End If
            If m_Back_No = 3 Then
                If Kazu0 >= 0 And Kazu0 <= 9 Or Kazu0 >= 26 And Kazu0 <= 38 Then
                    ' The emitter rides a circle of radius 40 around (Px + 15, Py + 15) at an
                    ' angle of 1.5·Rt1_10 degrees, so the ring's source turns as Rt1_10 changes.
                    ' For example, Rt1_10 = 60 gives an angle of 90° and an emitter at (Px + 15,
                    ' Py + 55).
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 40 * System.Math.Cos(1.5 * ch_Teki1_1_Rt1_10(Kazu0) * System.Math.PI / 180)
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 40 * System.Math.Sin(1.5 * ch_Teki1_1_Rt1_10(Kazu0) * System.Math.PI / 180)

                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ' The base angle is the emitter angle plus 90°, which is tangent to the
                        ' circle. With Rt1_10 = 60, slot 0 heads at 180° (toward −x) and slot 9 at
                        ' 270° (toward −y).
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180 + 10 * Kazu1 * System.Math.PI / 180
                    End If
                End If
                If Kazu0 >= 10 And Kazu0 <= 25 Then
                    ' x = Px + 80 + Rt1_2 + 3.8·Rt1_3 and y = Py + 17.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + ch_Teki1_1_Rt1_2(Kazu0) + 3.8 * ch_Teki1_1_Rt1_3(Kazu0) + 40 + 25
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 27 - 43 + 112
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * System.Math.PI / 180 + 10 * Kazu1 * System.Math.PI / 180

                    End If
                End If
                If Kazu0 >= 40 And Kazu0 <= 45 Then
                    ' Same rotation as indices 0–9 and 26–38 but on a radius of 100, so these
                    ' enemies emit from further out.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 100 * System.Math.Cos(1.5 * ch_Teki1_1_Rt1_10(Kazu0) * System.Math.PI / 180)
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 100 * System.Math.Sin(1.5 * ch_Teki1_1_Rt1_10(Kazu0) * System.Math.PI / 180)

                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180 + 10 * Kazu1 * System.Math.PI / 180
                    End If
                End If
                If Kazu0 >= 56 And Kazu0 <= 56 Then
                    ' Fixed emitter at (Px + 183, Py + 68).
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 168
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 233
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * System.Math.PI / 180 + 10 * Kazu1 * System.Math.PI / 180

                    End If
                End If
            End If


            If m_Back_No = 4 Then
                If Kazu0 >= 0 And Kazu0 <= 3 Then
                    ' Here the orbit angle is Mr1_1, used directly in degrees without the 1.5
                    ' factor.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 40 * System.Math.Cos(ch_Teki1_1_Mr1_1(Kazu0) * System.Math.PI / 180)
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 40 * System.Math.Sin(ch_Teki1_1_Mr1_1(Kazu0) * System.Math.PI / 180)

                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (90 + ch_Teki1_1_Mr1_1(Kazu0)) * System.Math.PI / 180 + (10 * Kazu1) * System.Math.PI / 180
                    End If
                End If
                If Kazu0 >= 4 And Kazu0 <= 9 Then
                    ' The negated angle makes this emitter orbit in the opposite direction to
                    ' enemies 10–12 for the same Rt1_10.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 40 * System.Math.Cos(-1.5 * ch_Teki1_1_Rt1_10(Kazu0) * System.Math.PI / 180)
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 40 * System.Math.Sin(-1.5 * ch_Teki1_1_Rt1_10(Kazu0) * System.Math.PI / 180)

                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ' Subtracting 1.5·Rt1_10 keeps the base angle 90° ahead of the mirrored
                        ' emitter angle. With Rt1_10 = 60, the emitter sits at −90°, which is (Px
                        ' + 15, Py − 25), and slot 0 heads at 0° (toward +x).
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180 + 10 * Kazu1 * System.Math.PI / 180
                    End If
                End If
                If Kazu0 >= 10 And Kazu0 <= 12 Then
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 40 * System.Math.Cos(1.5 * ch_Teki1_1_Rt1_10(Kazu0) * System.Math.PI / 180)
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 40 * System.Math.Sin(1.5 * ch_Teki1_1_Rt1_10(Kazu0) * System.Math.PI / 180)

                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180 + 10 * Kazu1 * System.Math.PI / 180
                    End If
                End If
                If Kazu0 >= 16 And Kazu0 <= 27 Then
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 40 * System.Math.Cos(ch_Teki1_1_Mr1_1(Kazu0) * System.Math.PI / 180)
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 40 * System.Math.Sin(ch_Teki1_1_Mr1_1(Kazu0) * System.Math.PI / 180)

                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ' The slot offset is subtracted only in this case, so the ring's angles
                        ' fall as the slots advance. With Mr1_1 = 0, slot 0 is at 90° and slot 1
                        ' at 80°.
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (90 + ch_Teki1_1_Mr1_1(Kazu0)) * System.Math.PI / 180 - (10 * Kazu1) * System.Math.PI / 180
                    End If
                End If
                If Kazu0 >= 28 And Kazu0 <= 31 Then
                    ' x = Px + 165 + 0.8·Rt1_2 + 2.7·Rt1_3, and y reduces to Py − 106.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 + 80 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 150
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 48 - 26 - 20 - 118 + 106
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * System.Math.PI / 180 + 10 * Kazu1 * System.Math.PI / 180

                    End If
                End If
                If Kazu0 >= 56 And Kazu0 <= 56 Then
                    ' Fixed emitter at (Px + 186, Py + 58).
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 171
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 233
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * System.Math.PI / 180 + 10 * Kazu1 * System.Math.PI / 180

                    End If
                End If
            End If

            If m_Back_No = 5 Then
                If Kazu0 >= 13 And Kazu0 <= 15 Then
                    ' x = Px + 217 + 1.6·Rt1_2 and y = Py − 4.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 105 + 120 + 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 120 + 82
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 3 + 80
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * System.Math.PI / 180 + 10 * Kazu1 * System.Math.PI / 180

                    End If
                End If
                If Kazu0 >= 16 And Kazu0 <= 19 Then
                    ' Fixed emitter at (Px + 50, Py + 15).
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 35
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * System.Math.PI / 180 + 10 * Kazu1 * System.Math.PI / 180

                    End If
                End If

                If Kazu0 >= 56 And Kazu0 <= 56 Then
                    ' Fixed emitter at (Px + 136, Py + 114).
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 121
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 279
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * System.Math.PI / 180 + 10 * Kazu1 * System.Math.PI / 180

                    End If
                End If

            End If
            ' The speed is 6 × 2.5 = 15 on both axes. Because dx equals dy, every bullet travels
            ' straight at 15 units per tick along its angle.
            If Kazu1 >= 0 And Kazu1 <= 35 Then
                ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 6 * 2.5
                ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 6 * 2.5
            End If
            ' drt, acnt, bonbon and bonbon_cnt are zeroed so a relaunched slot carries nothing
            ' over from its last flight. The movement code shown here does not read them.
            ch_Teki1_1_V36_Val0_0_1_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_1_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_1_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Once active, the slot is moved by MoveTeki1_1_V36_Val0_0_1 and tested against the
            ' player, and Put skips it until it is parked again.
            ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 1

        End If
    End Sub
    ''' <summary>
    ''' Walks every enemy and slot on each call and skips inactive ones. For active slots it moves
    ''' the bullet, retires it when it is out of bounds, and flags a player hit.
    ''' </summary>
    Private Sub MoveTeki1_1_V36_Val0_0_1()
        Dim i1 As Integer
        Dim i2 As Integer
        For i1 = 0 To ch_Teki1_1_MAX
            For i2 = 0 To ch_Teki1_1_V36_Val0_0_1_MAX
                If ch_Teki1_1_V36_Val0_0_1_active(i1, i2) = 1 Then
                    ' Example with dr = 270° and dx = dy = 15: cos is about 0 and sin is −1, so x
                    ' stays put and y drops by 15 each tick.
                    ch_Teki1_1_V36_Val0_0_1_x(i1, i2) = ch_Teki1_1_V36_Val0_0_1_x(i1, i2) + ch_Teki1_1_V36_Val0_0_1_dx(i1, i2) * System.Math.Cos(ch_Teki1_1_V36_Val0_0_1_dr(i1, i2))
                    ch_Teki1_1_V36_Val0_0_1_y(i1, i2) = ch_Teki1_1_V36_Val0_0_1_y(i1, i2) + ch_Teki1_1_V36_Val0_0_1_dy(i1, i2) * System.Math.Sin(ch_Teki1_1_V36_Val0_0_1_dr(i1, i2))

                    ' The bounds check runs after the move, so a bullet is retired on the first
                    ' tick it ends 60 units or more past an edge.
                    If ch_Teki1_1_V36_Val0_0_1_x(i1, i2) <= -60 + WG Or ch_Teki1_1_V36_Val0_0_1_x(i1, i2) >= B270 + WG + 60 Or ch_Teki1_1_V36_Val0_0_1_y(i1, i2) <= -60 Or ch_Teki1_1_V36_Val0_0_1_y(i1, i2) >= B480 + 60 Then
                        ch_Teki1_1_V36_Val0_0_1_x(i1, i2) = B270 + 2550
                        ch_Teki1_1_V36_Val0_0_1_y(i1, i2) = (B480 - 10) / 2
                        ch_Teki1_1_V36_Val0_0_1_dx(i1, i2) = 0
                        ch_Teki1_1_V36_Val0_0_1_dy(i1, i2) = 0
                        ch_Teki1_1_V36_Val0_0_1_active(i1, i2) = 0
                    End If

                    'メイン
                    If ch_Teki1_1_V36_Val0_0_1_x(i1, i2) > 0 Then '気持ち的にマイナスだけ省く
                        ' Once ch_Jiki1_1_BonBon is 1 and ch_Jiki1_1_Active is not 1, this
                        ' condition is false, so no more hit tests are made.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_V36_Val0_0_1_x(i1, i2) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V36_Val0_0_1_x(i1, i2) <= ch_Jiki1_1_Px + 30 Then
                                If ch_Teki1_1_V36_Val0_0_1_y(i1, i2) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V36_Val0_0_1_y(i1, i2) <= ch_Jiki1_1_Py + 70 Then
                                    '今の所雑魚と弾しかないから
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next i2
        Next i1

    End Sub
End Class
