' Runs two mirrored pools of straight-flying projectiles, a left and a right set, fired from enemy
' slots 32 to 39 when m_Back_No is 4, plus the reset routine for a third pool. Each pool is a set
' of parallel arrays indexed by enemy (Kazu0) and projectile slot (Kazu1), with one counter per
' enemy that paces its volleys. Per frame, the Set routine for each firing enemy ticks its counter
' and calls Put to arm slots. Move then advances, recycles and hit-tests every active slot, and
' Draw paints the slots onto the working bitmap. Init parks every slot and zeroes the counters, so
' it must run before the first Set. Strict typing is off, so the Double coordinates are converted
' implicitly wherever an Integer Point is built.
Option Strict Off
Option Explicit On

Partial Public Class Form1
#Region "..."
    Inherits System.Windows.Forms.Form

    'ＤＶＡオブジェクト
    Private Sub InitTeki1_1_Arm_L_V5_Val0_0_0()
        Dim Kazu0 As Integer
        Dim Kazu1 As Integer

        ' Parks every slot of every enemy at the same off-screen spot (x = B270 + 2550, y = half
        ' of B480 − 10) with zero speed and marks it inactive, so Put treats all slots as free.
        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To ch_Teki1_1_Arm_L_V5_Val0_0_0_MAX
                ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) = B270 + 1200 + 1350
                ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                ch_Teki1_1_Arm_L_V5_Val0_0_0_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_L_V5_Val0_0_0_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_L_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_L_V5_Val0_0_0_acnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_L_V5_Val0_0_0_stf(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_L_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_L_V5_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_L_V5_Val0_0_0_active(Kazu0, Kazu1) = 0
            Next Kazu1
            ' Cleared once per enemy, outside the slot loop, because this counter paces the whole
            ' enemy rather than one slot.
            ch_Teki1_1_Arm_L_V5_Val0_0_0_cnt(Kazu0) = 0
        Next Kazu0
    End Sub

    '個別オブジェクト
    Private Sub PutTeki1_1_Arm_L_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        '追加チェック
        If ch_Teki1_1_Arm_L_V5_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Position and heading are set only for background 4 and enemies 32–39. In any other
            ' case the slot still becomes active with speed 9 but keeps whatever x, y and dr it
            ' last held.
            If m_Back_No = 4 Then
                'ＤＶＡオブジェクト
                If (Kazu0 >= 32 And Kazu0 <= 35) Then
                    ' The start point lies on a circle of radius 110 around an anchor offset from
                    ' Px/Py, at 130° minus 3° per unit of Rt1_10. Example with Rt1_10 = 0: the
                    ' constant offsets are −80 in x and +29 in y, so x = Px − 150.7 − Rt1_2 −
                    ' 3.1·Rt1_3 and y ≈ Py + 113.3.
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 54 - 69 - ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) - 30 + 69 + 4 + 110 * Math.Cos((130 - 3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 33 - 32 + 52 + 31 + 36 + 110 * Math.Sin((130 - 3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ' Heading depends on which band of 20 slots Kazu1 falls in, fanning the five
                    ' bands at the base angle and at ±10° and ±20° from it. With Rt1_10 = 0 they
                    ' fly at 130°, 140°, 120°, 150° and 110°. Slot numbers above 99 match no band
                    ' and keep their previous dr.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (130 - 3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (140 - 3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (120 - 3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (150 - 3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (110 - 3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
                If (Kazu0 >= 36 And Kazu0 <= 39) Then
                    ' Enemies 36–39 use a radius of 250 and sweep 1.5° per unit of Rt1_10 from
                    ' 90°. With Rt1_10 = 0, cos 90° is 0, so the start is straight below the
                    ' anchor: x = Px − 35 − Rt1_2 − 6.2·Rt1_3 − 4.2·Rt1_4 and y = Py − 9 + 250 =
                    ' Py + 241.
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - ch_Teki1_1_Rt1_2(Kazu0) - 6.2 * ch_Teki1_1_Rt1_3(Kazu0) - 4.2 * ch_Teki1_1_Rt1_4(Kazu0) + 50 + 250 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 19 - 38 - 54 - 1 + 43 + 60 + 250 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ' Same five-band fan around the base angle: 90°, 100°, 80°, 110° and 70° when
                    ' Rt1_10 = 0.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (100 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (110 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (70 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
            End If
            ' Both speed components are 9, so each Move call shifts an armed slot by 9·cos dr in x
            ' and 9·sin dr in y, a step of exactly 9 along its heading.
            ch_Teki1_1_Arm_L_V5_Val0_0_0_dx(Kazu0, Kazu1) = 9
            ch_Teki1_1_Arm_L_V5_Val0_0_0_dy(Kazu0, Kazu1) = 9
            ch_Teki1_1_Arm_L_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_L_V5_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_L_V5_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Arm_L_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_L_V5_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting active last makes the slot visible to Move and Draw; later Put calls then
            ' skip it until Move recycles it.
            ch_Teki1_1_Arm_L_V5_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    'パターン１設定
    Private Sub SetPtn1Teki1_1_Arm_L_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Single-shot pattern that arms slot i alone when the counter equals 4 × i (written i +
        ' 3i), so i = 5 fires at count 20.
        If ch_Teki1_1_Arm_L_V5_Val0_0_0_cnt(Kazu0) = i + 3 * i Then PutTeki1_1_Arm_L_V5_Val0_0_0(Kazu0, i)
    End Sub

    'パターン５設定
    Private Sub SetPtn5Teki1_1_Arm_L_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Fires a five-way volley: when the counter equals 5 × i, slot i of each 20-slot band is
        ' armed, one per heading. Example: count 35 arms slots 7, 27, 47, 67 and 87.
        If ch_Teki1_1_Arm_L_V5_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_Arm_L_V5_Val0_0_0(Kazu0, i)
            PutTeki1_1_Arm_L_V5_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_Arm_L_V5_Val0_0_0(Kazu0, 40 + i)
            PutTeki1_1_Arm_L_V5_Val0_0_0(Kazu0, 60 + i)
            PutTeki1_1_Arm_L_V5_Val0_0_0(Kazu0, 80 + i)
        End If
    End Sub

    'パターン設定
    Private Sub SetTeki1_1_Arm_L_V5_Val0_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer

        ' The counter is advanced before any test, so after a reset to 0 the first value checked
        ' is 1. The loop below therefore fires at counts 5, 10, …, 95, using slot index i = count
        ' / 5.
        ch_Teki1_1_Arm_L_V5_Val0_0_0_cnt(Kazu0) += 1
        If m_Back_No = 4 Then
            'ＤＶＡオブジェクト
            If (Kazu0 >= 32 And Kazu0 <= 39) Then
                ' Only one i can match a given count, so each call arms at most one volley of
                ' five.
                For i = 0 To 19
                    SetPtn5Teki1_1_Arm_L_V5_Val0_0_0(Kazu0, i)
                Next i
                ' Wrapping right after the count-95 volley restarts the cycle, so each enemy fires
                ' 19 volleys per 95 calls. Slot indices are reused from the low end, and Put skips
                ' any whose projectiles are still flying.
                If ch_Teki1_1_Arm_L_V5_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

    '移動処理メイン
    Private Sub MoveTeki1_1_Arm_L_V5_Val0_0_0()
        Dim Kazu0 As Integer
        Dim Kazu1 As Integer

        ' Scans every enemy and slot, not just 32–39, so slots armed for any enemy are advanced.
        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To ch_Teki1_1_Arm_L_V5_Val0_0_0_MAX
                If ch_Teki1_1_Arm_L_V5_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                    '移動
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_Arm_L_V5_Val0_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1))
                    ' dx and dy scale the cosine and sine of dr separately. With both at 9 and dr
                    ' = 130°, one step moves x by about −5.79 and y by about +6.89, since screen y
                    ' grows downward.
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_Arm_L_V5_Val0_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1))
                    '画面外に消えた場合の復活処理
                    If ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) <= -130 + WG Or ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) >= B270 + WG + 130 Or ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) >= B480 + 60 Then
                        ' A slot that passes any margin is parked at the Init position with zero
                        ' speed and freed for Put. The margins are 130 left of WG, 130 right of
                        ' B270 + WG, 60 above 0 and 60 below B480.
                        ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) = B270 + 1200 + 1350
                        ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                        ch_Teki1_1_Arm_L_V5_Val0_0_0_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_Arm_L_V5_Val0_0_0_dy(Kazu0, Kazu1) = 0
                        ' The hit test below still runs this pass on the parked coordinates,
                        ' because it sits inside the same active block.
                        ch_Teki1_1_Arm_L_V5_Val0_0_0_active(Kazu0, Kazu1) = 0
                    End If

                    'ボンバーチェック
                    If ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) > 0 Then
                        ' A hit is recorded while the player is active, or while no hit has been
                        ' flagged yet.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box spans x from Px + 20 to Px + 50 and y from Py + 30 to Py
                            ' + 70, edges included. Only projectiles at x > 0 reach this test.
                            If ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then
                                    ' Several projectiles hitting in the same pass just set the
                                    ' same flag again.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next Kazu1
        Next Kazu0
    End Sub

    Private Sub DrawTeki1_1_Arm_L_V5_Val0_0_0(ByVal CanvasWork As System.Drawing.Bitmap)
        Dim Kazu0 As Integer
        Dim Kazu1 As Integer

        ' Paints only for background 4 and enemies 32–39; slots active for other enemies are moved
        ' but not drawn.
        If m_Back_No = 4 Then
            For Kazu0 = 32 To 39
                For Kazu1 = 0 To ch_Teki1_1_Arm_L_V5_Val0_0_0_MAX
                    If ch_Teki1_1_Arm_L_V5_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        Dim g As System.Drawing.Graphics
                        Dim myMatrix As New System.Drawing.Drawing2D.Matrix()
                        ' Rotates about the projectile's centre by dr in degrees minus 90, turning
                        ' the sprite's downward long axis onto its heading; dr = 130° gives a 40°
                        ' turn. CInt rounds the angle to whole degrees.
                        myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1))))
                        ' A new Graphics on the shared bitmap is created and disposed for each
                        ' projectile, so the rotation applies to that one sprite only.
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = myMatrix
                        If Kazu0 >= 32 And Kazu0 <= 35 Then
                            ' The 14 × 48 source image is centred on (x, y), with its top-left at
                            ' x − 7, y − 24; the Double results become Integer implicitly for the
                            ' Point.
                            g.DrawImage(PicSt4_Szak6_Robo0_9_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) - 14 / 2, ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) - 48 / 2), New Size(14, 48)), New Rectangle(New Point(0, 0), New Size(14, 48)), GraphicsUnit.Pixel)
                        End If
                        If Kazu0 >= 36 And Kazu0 <= 39 Then
                            ' Enemies 36–39 use a 22 × 52 sprite, centred the same way at x − 11,
                            ' y − 26.
                            g.DrawImage(PicSt4_Szak7_Robo0_11_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) - 22 / 2, ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) - 52 / 2), New Size(22, 52)), New Rectangle(New Point(0, 0), New Size(22, 52)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        myMatrix.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
        End If
    End Sub

    'ＤＶＡオブジェクト
    Private Sub InitTeki1_1_Arm_R_V5_Val0_0_0()
        Dim Kazu0 As Integer
        Dim Kazu1 As Integer

        ' Same parking reset as the left-hand pool, applied to the right-hand arrays and counters.
        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To ch_Teki1_1_Arm_R_V5_Val0_0_0_MAX
                ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1) = B270 + 1200 + 1350
                ch_Teki1_1_Arm_R_V5_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                ch_Teki1_1_Arm_R_V5_Val0_0_0_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_R_V5_Val0_0_0_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_R_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_R_V5_Val0_0_0_acnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_R_V5_Val0_0_0_stf(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_R_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_R_V5_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_R_V5_Val0_0_0_active(Kazu0, Kazu1) = 0
            Next Kazu1
            ch_Teki1_1_Arm_R_V5_Val0_0_0_cnt(Kazu0) = 0
        Next Kazu0
    End Sub

    '個別オブジェクト
    Private Sub PutTeki1_1_Arm_R_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        '追加チェック
        If ch_Teki1_1_Arm_R_V5_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Same activation rule, speed and band layout as the left-hand Put, with positions
            ' reflected about the anchor.
            If m_Back_No = 4 Then
                'ＤＶＡオブジェクト
                If (Kazu0 >= 32 And Kazu0 <= 35) Then
                    ' The base angle 50° + 3° per Rt1_10 mirrors the left side's 130° − 3°, since
                    ' 180° − (50 + a) = 130 − a, and the Rt1_2 and 3.1 × Rt1_3 terms are added.
                    ' With Rt1_10 = 0, x = Px + 180.7 + Rt1_2 + 3.1·Rt1_3, and y matches the left
                    ' side at Py + 113.3.
                    ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 54 + 69 + ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 30 + 69 - 4 + 110 * Math.Cos((50 + 3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Arm_R_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 33 - 32 + 52 + 31 + 36 + 110 * Math.Sin((50 + 3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ' With Rt1_10 = 0 the bands fly at 50°, 60°, 40°, 70° and 30°, mirroring the
                    ' left set's spread.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (50 + 3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (60 + 3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (40 + 3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (70 + 3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (30 + 3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
                If (Kazu0 >= 36 And Kazu0 <= 39) Then
                    ' Only the x anchor is mirrored here: the constant is +65 and the Rt1 terms
                    ' are added. The angle expression and band angles match the left-hand group,
                    ' so both sides of enemies 36–39 head the same way.
                    ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + ch_Teki1_1_Rt1_2(Kazu0) + 6.2 * ch_Teki1_1_Rt1_3(Kazu0) + 4.2 * ch_Teki1_1_Rt1_4(Kazu0) + 50 + 250 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Arm_R_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 19 - 38 - 54 - 1 + 43 + 60 + 250 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (100 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (110 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (70 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
            End If
            ch_Teki1_1_Arm_R_V5_Val0_0_0_dx(Kazu0, Kazu1) = 9
            ch_Teki1_1_Arm_R_V5_Val0_0_0_dy(Kazu0, Kazu1) = 9
            ch_Teki1_1_Arm_R_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_R_V5_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_R_V5_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Arm_R_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_R_V5_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_R_V5_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    'パターン１設定
    Private Sub SetPtn1Teki1_1_Arm_R_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Single-shot pattern on the right pool's own counter, firing slot i at count 4 × i.
        If ch_Teki1_1_Arm_R_V5_Val0_0_0_cnt(Kazu0) = i + 3 * i Then PutTeki1_1_Arm_R_V5_Val0_0_0(Kazu0, i)
    End Sub

    'パターン５設定
    Private Sub SetPtn5Teki1_1_Arm_R_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Five-way volley on the right pool, arming slots i, 20 + i, 40 + i, 60 + i and 80 + i at
        ' count 5 × i.
        If ch_Teki1_1_Arm_R_V5_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_Arm_R_V5_Val0_0_0(Kazu0, i)
            PutTeki1_1_Arm_R_V5_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_Arm_R_V5_Val0_0_0(Kazu0, 40 + i)
            PutTeki1_1_Arm_R_V5_Val0_0_0(Kazu0, 60 + i)
            PutTeki1_1_Arm_R_V5_Val0_0_0(Kazu0, 80 + i)
        End If
    End Sub

    'パターン設定
    Private Sub SetTeki1_1_Arm_R_V5_Val0_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer

        ' The right pool keeps its own counter, so its volleys match the left pool's timing only
        ' when both Set routines are called equally often.
        ch_Teki1_1_Arm_R_V5_Val0_0_0_cnt(Kazu0) += 1
        If m_Back_No = 4 Then
            'ＤＶＡオブジェクト
            If (Kazu0 >= 32 And Kazu0 <= 39) Then
                For i = 0 To 19
                    SetPtn5Teki1_1_Arm_R_V5_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_Arm_R_V5_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Arm_R_V5_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

    '移動処理メイン
    Private Sub MoveTeki1_1_Arm_R_V5_Val0_0_0()
        Dim Kazu0 As Integer
        Dim Kazu1 As Integer

        ' Same step, recycle margins and player hit box as the left pool's Move.
        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To ch_Teki1_1_Arm_R_V5_Val0_0_0_MAX
                If ch_Teki1_1_Arm_R_V5_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                    '移動
                    ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_Arm_R_V5_Val0_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1))
                    ch_Teki1_1_Arm_R_V5_Val0_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_Arm_R_V5_Val0_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1))
                    '画面外に消えた場合の復活処理
                    If ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1) <= -130 + WG Or ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1) >= B270 + WG + 130 Or ch_Teki1_1_Arm_R_V5_Val0_0_0_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_Arm_R_V5_Val0_0_0_y(Kazu0, Kazu1) >= B480 + 60 Then
                        ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1) = B270 + 1200 + 1350
                        ch_Teki1_1_Arm_R_V5_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                        ch_Teki1_1_Arm_R_V5_Val0_0_0_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_Arm_R_V5_Val0_0_0_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_Arm_R_V5_Val0_0_0_active(Kazu0, Kazu1) = 0
                    End If

                    'ボンバーチェック
                    If ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1) > 0 Then
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_Arm_R_V5_Val0_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Arm_R_V5_Val0_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next Kazu1
        Next Kazu0
    End Sub

    Private Sub DrawTeki1_1_Arm_R_V5_Val0_0_0(ByVal CanvasWork As System.Drawing.Bitmap)
        Dim Kazu0 As Integer
        Dim Kazu1 As Integer

        If m_Back_No = 4 Then
            ' Same sprites, sizes and rotation as the left-hand Draw, read from the right-hand
            ' arrays.
            For Kazu0 = 32 To 39
                For Kazu1 = 0 To ch_Teki1_1_Arm_R_V5_Val0_0_0_MAX
                    If ch_Teki1_1_Arm_R_V5_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        Dim g As System.Drawing.Graphics
                        Dim myMatrix As New System.Drawing.Drawing2D.Matrix()
                        myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_y(Kazu0, Kazu1))))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = myMatrix
                        If Kazu0 >= 32 And Kazu0 <= 35 Then
                            g.DrawImage(PicSt4_Szak6_Robo0_9_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1) - 14 / 2, ch_Teki1_1_Arm_R_V5_Val0_0_0_y(Kazu0, Kazu1) - 48 / 2), New Size(14, 48)), New Rectangle(New Point(0, 0), New Size(14, 48)), GraphicsUnit.Pixel)
                        End If
                        If Kazu0 >= 36 And Kazu0 <= 39 Then
                            g.DrawImage(PicSt4_Szak7_Robo0_11_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1) - 22 / 2, ch_Teki1_1_Arm_R_V5_Val0_0_0_y(Kazu0, Kazu1) - 52 / 2), New Size(22, 52)), New Rectangle(New Point(0, 0), New Size(22, 52)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        myMatrix.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
        End If
    End Sub

    'ＤＶＡオブジェクト
    Private Sub InitTeki1_1_Setuno_L_V1_Val0_0_0()
        Dim Kazu0 As Integer
        Dim Kazu1 As Integer

        ' Resets a third pool the same way as the arm pools: every slot parked at the off-screen
        ' spot, with speeds, heading and flags zeroed and the slot inactive.
        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To ch_Teki1_1_Setuno_L_V1_Val0_0_0_MAX
                ch_Teki1_1_Setuno_L_V1_Val0_0_0_x(Kazu0, Kazu1) = B270 + 1200 + 1350
                ch_Teki1_1_Setuno_L_V1_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                ch_Teki1_1_Setuno_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_Setuno_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_Setuno_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0
                ch_Teki1_1_Setuno_L_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_Setuno_L_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_Setuno_L_V1_Val0_0_0_stf(Kazu0, Kazu1) = 0
                ch_Teki1_1_Setuno_L_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_Setuno_L_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_Setuno_L_V1_Val0_0_0_active(Kazu0, Kazu1) = 0
            Next Kazu1

            ' The counter for each enemy is cleared after its slots are reset.
            ch_Teki1_1_Setuno_L_V1_Val0_0_0_cnt(Kazu0) = 0

        Next Kazu0
    End Sub

#End Region
End Class
