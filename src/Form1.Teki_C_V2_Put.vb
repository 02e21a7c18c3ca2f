' Spawns and schedules paired projectiles for enemies, stored in two-dimensional arrays indexed by
' enemy (Kazu0) and slot (Kazu1). SetTeki1_1_C_V2_Val0_0_0 advances a per-enemy counter on each
' call. For the enemies listed under the current m_Back_No, it asks SetPtn5Teki1_1_C_V2_Val0_0_0
' whether the counter has reached a slot's release time. That helper calls
' PutTeki1_1_C_V2_Val0_0_0, which claims a free slot, places it relative to ch_Teki1_1_Px and
' ch_Teki1_1_Py, and resets its motion and state fields. Slots 0 to 19 form a left row, and slots
' 20 to 39 form its mirror on the right.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '爆弾ボンバー。

    Private Sub PutTeki1_1_C_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' Works only on a free slot: if this enemy and slot already have an active flag of 1,
        ' nothing is done, so a projectile in use is never overwritten or moved.
        If ch_Teki1_1_C_V2_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Start positions depend on m_Back_No (1 to 5) and on which enemy is firing. An enemy
            ' not listed for the current value gets no new x or y, yet the fields below are still
            ' reset and the slot is still marked active.
            If m_Back_No = 1 Then
                ' Every left/right pair in this method is mirrored about Px + 15. Here the left x
                ' folds to Px - 21 - 0.7*Rt1_2 - 4.4*Rt1_3 and the right to Px + 51 + 0.7*Rt1_2 +
                ' 4.4*Rt1_3. With both terms at 0 that gives Px - 21 and Px + 51, each 36 from Px
                ' + 15.
                If Kazu0 >= 34 And Kazu0 <= 36 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 21 - 36 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 4.4 * ch_Teki1_1_Rt1_3(Kazu0) + 36
                        ' The y value folds to Py + 220 + 4*Rt1_4 and is identical for both rows,
                        ' so the pair starts level.
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(Kazu0) + 362
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 21 + 36 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 4.4 * ch_Teki1_1_Rt1_3(Kazu0) + 36
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(Kazu0) + 362
                    End If
                End If
                ' Left x folds to Px - 10 - 0.7*Rt1_2 and right x to Px + 40 + 0.7*Rt1_2, so the
                ' gap widens by 1.4 per unit of Rt1_2. The y value folds to Py + 67 + 2*Rt1_2.
                If Kazu0 >= 43 And Kazu0 <= 47 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 42 - 20 + 2 * ch_Teki1_1_Rt1_2(Kazu0) + 60
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 42 - 20 + 2 * ch_Teki1_1_Rt1_2(Kazu0) + 60
                    End If
                End If
                ' Enemy 56 is handled under every m_Back_No value, always with fixed offsets only.
                ' Here the pair sits at Px - 9 and Px + 39, at Py + 132.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 24
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 297
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 24
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 297
                    End If
                End If
            End If

            If m_Back_No = 2 Then
                ' A fixed pair 12 either side of Px + 15 (Px + 3 and Px + 27) at Py + 76.
                If Kazu0 >= 0 And Kazu0 <= 3 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 12
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 76
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 12
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 76
                    End If
                End If
                ' x folds to Px - 25 - 1.4*Rt1_2 - 4.5*Rt1_3 and its mirror Px + 55 + 1.4*Rt1_2 +
                ' 4.5*Rt1_3. The y value folds to Py + 55.
                If Kazu0 >= 16 And Kazu0 <= 19 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 44 + 150
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 44 + 150
                    End If
                End If
                ' x follows Rt1_2 (Px - 10 - 0.5*Rt1_2 and Px + 40 + 0.5*Rt1_2), while y follows
                ' Rt1_3 (Py + 64 + 2.5*Rt1_3).
                If Kazu0 >= 28 And Kazu0 <= 33 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 54 - 25 + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 54 - 25 + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                    End If
                End If
                ' Enemy 56 here uses Px - 2 and Px + 32 at Py + 148.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 17
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 313
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 17
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 313
                    End If
                End If
            End If

            If m_Back_No = 3 Then
                ' x folds to Px - 20 - 0.9*Rt1_2 and Px + 50 + 0.9*Rt1_2. The y value folds to Py
                ' + 201 + 5*Rt1_3.
                If Kazu0 >= 13 And Kazu0 <= 25 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 35
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 44 + 19 + 29 - 16 - 50 + 5 * ch_Teki1_1_Rt1_3(Kazu0) + 200
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 35
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 44 + 19 + 29 - 16 - 50 + 5 * ch_Teki1_1_Rt1_3(Kazu0) + 200
                    End If
                End If
                ' x folds to Px - 25 - 2*Rt1_2 and Px + 55 + 2*Rt1_2. The y value folds to Py +
                ' 115.
                If Kazu0 = 39 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 2 * ch_Teki1_1_Rt1_2(Kazu0) + 40
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 60 + 200
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 2 * ch_Teki1_1_Rt1_2(Kazu0) + 40
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 60 + 200
                    End If
                End If
                ' Enemy 56 here uses Px - 8 and Px + 38 at Py + 73.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 23
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 238
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 23
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 238
                    End If
                End If
            End If

            ' Only enemy 56 fires under m_Back_No 4. Slot 3 gets x = Px - 38 and slot 23 gets x =
            ' Px + 68, both at Py + 205.
            If m_Back_No = 4 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 53
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 380
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 53
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 380
                    End If
                End If
            End If

            If m_Back_No = 5 Then
                ' The two sums carry different constants yet still mirror about Px + 15. The left
                ' side is Px - 87 - 1.6*Rt1_2, the right side is Px + 117 + 1.6*Rt1_2, and y folds
                ' to Py + 202.
                If Kazu0 >= 13 And Kazu0 <= 15 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 19 - 34 - 1.6 * ch_Teki1_1_Rt1_2(Kazu0) - 68 - 24 + 58
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 3 + 32 + 50 + 204
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 19 + 34 + 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 68 + 24 + 10
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 3 + 32 + 50 + 204
                    End If
                End If
                ' Enemy 56 here uses Px - 33 and Px + 63 at Py + 195.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 48
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 360
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 48
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 360
                    End If
                End If
            End If

            ' Both speed components start at 10 for every slot, whatever the stage or enemy.
            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 10
                ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 10
            End If

            If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI

            ch_Teki1_1_C_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0

            ' These counters and flags are set so that a slot reused once its active flag is back
            ' at 0 starts in the same state as a fresh one.
            ch_Teki1_1_C_V2_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V2_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ' Set last, after every other field is written. Until something returns it to 0,
            ' further calls for this enemy and slot are ignored.
            ch_Teki1_1_C_V2_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Releases only the left-row slot i when the enemy's counter equals 5 * i. For i = 4 that
    ''' happens at count 20.
    ''' </summary>
    Private Sub SetPtn1Teki1_1_C_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val0_0_0(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' Same timing as the single-slot version, but also places slot 20 + i, its right-hand mirror.
    ''' For i = 7, slots 7 and 27 appear together at count 35.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_C_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val0_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val0_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' A pair release with 3-count spacing instead of 5. For i = 4, slots 4 and 24 appear at count
    ''' 12.
    ''' </summary>
    Private Sub SetPtn3Teki1_1_C_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_C_V2_Val0_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val0_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' Because cnt is incremented before any test, it reads 1 to 95 when checked. Counts 5, 10,
    ''' ..., 95 release pairs 1 to 19, and at 95 the counter returns to 0, so the pattern repeats
    ''' every 95 calls.
    ''' </summary>
    Private Sub SetTeki1_1_C_V2_Val0_0_0(ByVal Kazu0 As Integer)
        ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then
            ' These index sets match the enemies that PutTeki1_1_C_V2_Val0_0_0 positions for
            ' m_Back_No 1. For any other enemy the counter keeps rising and is not reset here.
            If (Kazu0 >= 34 And Kazu0 <= 36) Or (Kazu0 >= 43 And Kazu0 <= 47) Or Kazu0 = 56 Then
                Dim i As Integer = 0
                While i <= 19
                    SetPtn5Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                    i += 1
                End While

                ' The reset comes after the loop, so pair 19, due at count 95, is released before
                ' the wrap.
                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 2 Then
            ' Same enemy sets as the positions for m_Back_No 2.
            If (Kazu0 >= 0 And Kazu0 <= 3) Or (Kazu0 >= 16 And Kazu0 <= 19) Or (Kazu0 >= 28 And Kazu0 <= 33) Or Kazu0 = 56 Then
                Dim i As Integer = 0
                While i <= 19
                    SetPtn5Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                    i += 1
                End While

                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 3 Then
            If (Kazu0 >= 13 And Kazu0 <= 25) Or Kazu0 = 39 Or Kazu0 = 56 Then
                Dim i As Integer = 0
                While i <= 19
                    SetPtn5Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                    i += 1
                End While

                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 4 Then
            If Kazu0 = 56 Then
                Dim i As Integer = 0
                While i <= 19
                    SetPtn5Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                    i += 1
                End While

                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 5 Then
            ' Same enemy sets as the positions for m_Back_No 5.
            If (Kazu0 >= 13 And Kazu0 <= 15) Or Kazu0 = 56 Then
                Dim i As Integer = 0
                While i <= 19
                    SetPtn5Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                    i += 1
                End While

                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub
End Class
