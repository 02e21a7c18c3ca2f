' Spawns, moves, hit-tests and draws two kinds of enemy shot held in slot arrays indexed by enemy
' (Kazu0) and slot (Kazu1), where active = 1 marks a live slot. The first kind is fired only in
' scene 4 by enemies 13 to 15 on a 95-count cycle. It sends waves of six straight shots fanning
' out from two points beside the enemy and is drawn as a rotated sprite. The second kind fires six
' rings of 18 player-aimed shots per 200-count cycle. Set methods advance per-enemy counters and
' call Put to fill free slots, while Move steps live slots, frees those leaving the field and sets
' ch_Jiki1_1_BonBon on a hit.
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "敵１[１]のロボ[急刺し]_R_V6_Val0_0_0の変数宣言"
#End Region
#Region "敵１[１]の凧[108エンド追尾]_C_Val0_0_0の変数宣言"
#End Region
#Region "敵１[１]のロボ[急刺し]_R_V6_Val0_0_0の処理"
    ''' <summary>
    ''' Fills one free slot and marks it live; a slot that is already active is left untouched, so a
    ''' shot in flight is never restarted. Position and heading are set only in the scene-4 branch
    ''' for enemies 13 to 15, while speed, counters and the active flag are set for any caller.
    ''' </summary>
    Private Sub PutTeki1_1_Setuno_R_V6_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)  '設定のみ
        If ch_Teki1_1_Setuno_R_V6_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 4 Then
                If Kazu0 >= 13 And Kazu0 <= 15 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' Slots 0 to 59 start on a 140 px circle around an anchor at Px + 65 +
                        ' Rt1_2 + 0.7*Rt1_3 + 0.8*Rt1_4 and Py - 39. The circle angle is 98 minus
                        ' 1.5*Rt1_10 degrees. With Rt1_10 = 0 the start is about 140*cos(98°) ≈
                        ' -19.5 px across and 140*sin(98°) ≈ 138.6 px below the anchor, since
                        ' screen y grows downward.
                        ch_Teki1_1_Setuno_R_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + ch_Teki1_1_Rt1_2(Kazu0) + 0.7 * ch_Teki1_1_Rt1_3(Kazu0) + 0.8 * ch_Teki1_1_Rt1_4(Kazu0) + 50 + 140 * Cos((98 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180)
                        ch_Teki1_1_Setuno_R_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 22 - 43 - 50 + 101 + 140 * Sin((98 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180)
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 119 Then
                        ' Slots 60 to 119 use the mirrored 82° point, about +19.5 px across at the
                        ' same depth, so the two halves leave from either side of the same anchor.
                        ch_Teki1_1_Setuno_R_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + ch_Teki1_1_Rt1_2(Kazu0) + 0.7 * ch_Teki1_1_Rt1_3(Kazu0) + 0.8 * ch_Teki1_1_Rt1_4(Kazu0) + 50 + 140 * Cos((82 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180)
                        ch_Teki1_1_Setuno_R_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 22 - 43 - 50 + 101 + 140 * Sin((82 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180)
                    End If
                    ' Headings are set in blocks of 20 slots, each shifted by -1.5*Rt1_10 degrees:
                    ' 90°, 100° and 110° for the left half and 90°, 80° and 70° for the right
                    ' half, so every wave spreads outward. Example: with Rt1_10 = 0, slot 45 gets
                    ' 110°, which at speed 9 moves about -3.1 px in x and +8.5 px in y each frame.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Setuno_R_V6_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Setuno_R_V6_Val0_0_0_dr(Kazu0, Kazu1) = (100 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Setuno_R_V6_Val0_0_0_dr(Kazu0, Kazu1) = (110 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_Setuno_R_V6_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_Setuno_R_V6_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 100 And Kazu1 <= 119 Then ch_Teki1_1_Setuno_R_V6_Val0_0_0_dr(Kazu0, Kazu1) = (70 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                End If
            End If
            '----(1)
            ch_Teki1_1_Setuno_R_V6_Val0_0_0_dx(Kazu0, Kazu1) = 9
            ' dx and dy are both 9, and Move multiplies them by Cos and Sin of dr, so the shot
            ' covers 9 px per frame along its heading.
            ch_Teki1_1_Setuno_R_V6_Val0_0_0_dy(Kazu0, Kazu1) = 9
            ch_Teki1_1_Setuno_R_V6_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Setuno_R_V6_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Setuno_R_V6_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Setuno_R_V6_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Setuno_R_V6_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Setuno_R_V6_Val0_0_0_active(Kazu0, Kazu1) = 1
            '-------------------
        End If
    End Sub
    ''' <summary>
    ''' Fires the single slot i when the counter equals 4*i (i + 3*i); for example, i = 5 fires at
    ''' count 20.
    ''' </summary>
    Private Sub SetPtn1Teki1_1_Setuno_R_V6_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)  '設定のみ
        If ch_Teki1_1_Setuno_R_V6_Val0_0_0_cnt(Kazu0) = i + 3 * i Then PutTeki1_1_Setuno_R_V6_Val0_0_0(Kazu0, i)
    End Sub
    ''' <summary>
    ''' The counter value 5*i selects wave i (0 to 19), and each wave fills one slot in every
    ''' 20-slot block: i, 20+i, and so on up to 100+i, giving six shots, one per heading. Example:
    ''' counter 40 gives i = 8 and fills slots 8, 28, 48, 68, 88 and 108.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_Setuno_R_V6_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)  '設定のみ[i=0～19]
        If ch_Teki1_1_Setuno_R_V6_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_Setuno_R_V6_Val0_0_0(Kazu0, i)
            PutTeki1_1_Setuno_R_V6_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_Setuno_R_V6_Val0_0_0(Kazu0, 40 + i)
            PutTeki1_1_Setuno_R_V6_Val0_0_0(Kazu0, 60 + i)
            PutTeki1_1_Setuno_R_V6_Val0_0_0(Kazu0, 80 + i)
            PutTeki1_1_Setuno_R_V6_Val0_0_0(Kazu0, 100 + i)
        End If
    End Sub
    ''' <summary>
    ''' Raises this enemy's counter before testing it, so the waves matched are for this call's
    ''' value. Only in scene 4 and only for enemies 13 to 15 are all 20 wave indices checked against
    ''' it.
    ''' </summary>
    Private Sub SetTeki1_1_Setuno_R_V6_Val0_0_0(ByVal Kazu0 As Integer)  '設定と動き[場面=4]
        ch_Teki1_1_Setuno_R_V6_Val0_0_0_cnt(Kazu0) += 1
        If m_Back_No = 4 Then
            If Kazu0 >= 13 And Kazu0 <= 15 Then
                For i As Integer = 0 To 19
                    Call SetPtn5Teki1_1_Setuno_R_V6_Val0_0_0(Kazu0, i)
                Next
                ' Wrapping at 95 repeats the pattern; since 95 = 5*19, wave 19 fires on the same
                ' call that resets the counter.
                If ch_Teki1_1_Setuno_R_V6_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_Setuno_R_V6_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Steps every live slot of every enemy once per call by dx*Cos(dr) and dy*Sin(dr). It does not
    ''' check the scene, so shots already fired keep flying whatever the enemy does next.
    ''' </summary>
    Private Sub MoveTeki1_1_Setuno_R_V6_Val0_0_0()  '動き
        For Kazu0 As Integer = 0 To ch_Teki1_1_MAX
            For Kazu1 As Integer = 0 To ch_Teki1_1_Setuno_R_V6_Val0_0_0_MAX
                If ch_Teki1_1_Setuno_R_V6_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                    ch_Teki1_1_Setuno_R_V6_Val0_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_Setuno_R_V6_Val0_0_0_dx(Kazu0, Kazu1) * Cos(ch_Teki1_1_Setuno_R_V6_Val0_0_0_dr(Kazu0, Kazu1))
                    ch_Teki1_1_Setuno_R_V6_Val0_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_Setuno_R_V6_Val0_0_0_dy(Kazu0, Kazu1) * Sin(ch_Teki1_1_Setuno_R_V6_Val0_0_0_dr(Kazu0, Kazu1))
                    ' Out-of-field means 130 px beyond the WG to B270 + WG band horizontally, or
                    ' 60 px beyond 0 to B480 vertically. Such a shot is parked at B270 + 2550 and
                    ' mid-height with zero speed and made inactive, which lets Put reuse the slot.
                    If ch_Teki1_1_Setuno_R_V6_Val0_0_0_x(Kazu0, Kazu1) <= -130 + WG Or ch_Teki1_1_Setuno_R_V6_Val0_0_0_x(Kazu0, Kazu1) >= B270 + WG + 130 Or ch_Teki1_1_Setuno_R_V6_Val0_0_0_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_Setuno_R_V6_Val0_0_0_y(Kazu0, Kazu1) >= B480 + 60 Then
                        ch_Teki1_1_Setuno_R_V6_Val0_0_0_x(Kazu0, Kazu1) = B270 + 2550
                        ch_Teki1_1_Setuno_R_V6_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                        ch_Teki1_1_Setuno_R_V6_Val0_0_0_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_Setuno_R_V6_Val0_0_0_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_Setuno_R_V6_Val0_0_0_active(Kazu0, Kazu1) = 0
                    End If
                    ' The hit test uses the position after the bounds check. The player counts as
                    ' hittable while ch_Jiki1_1_Active is 1 or BonBon is still 0.
                    If ch_Teki1_1_Setuno_R_V6_Val0_0_0_x(Kazu0, Kazu1) > 0 Then
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The shot point must fall inside Px+20 to Px+50 by Py+30 to Py+70, a
                            ' 30 by 40 px box. A hit only sets BonBon to 1; the shot stays live
                            ' and keeps moving.
                            If ch_Teki1_1_Setuno_R_V6_Val0_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Setuno_R_V6_Val0_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_Setuno_R_V6_Val0_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Setuno_R_V6_Val0_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Draws live shots of enemies 13 to 15 in scene 4 only. Each shot gets its own Graphics on
    ''' CanvasWork, with a transform that rotates about the shot's position.
    ''' </summary>
    Private Sub DrawTeki1_1_Setuno_R_V6_Val0_0_0(ByVal CanvasWork As Bitmap)  '描画
        If m_Back_No = 4 Then
            For Kazu0 As Integer = 13 To 15
                For Kazu1 As Integer = 0 To ch_Teki1_1_Setuno_R_V6_Val0_0_0_MAX
                    If ch_Teki1_1_Setuno_R_V6_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        Dim g As Graphics
                        Dim m As New Matrix
                        ' The rotation is dr in degrees minus 90, rounded to a whole degree by
                        ' CInt. A heading of 90° (straight down on screen) therefore draws the
                        ' sprite unrotated, and 110° turns it 20° clockwise.
                        Call m.RotateAt(CInt(-90 + ch_Teki1_1_Setuno_R_V6_Val0_0_0_dr(Kazu0, Kazu1) * 180 / PI), _
                                     New Point(CInt(ch_Teki1_1_Setuno_R_V6_Val0_0_0_x(Kazu0, Kazu1)) _
                                           , CInt(ch_Teki1_1_Setuno_R_V6_Val0_0_0_y(Kazu0, Kazu1))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        ' The 16 by 44 source region is placed centred on (x, y), so the rotation
                        ' pivot is the sprite's centre.
                        g.DrawImage(PicSt4_Szak5_Robo0_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Setuno_R_V6_Val0_0_0_x(Kazu0, Kazu1) - 8), CInt(ch_Teki1_1_Setuno_R_V6_Val0_0_0_y(Kazu0, Kazu1) - 22)), New Size(16, 44)) _
                                    , New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
                        ' Both the Graphics and the Matrix are created anew for each shot, so both
                        ' are disposed before the next one.
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
        End If
    End Sub
#End Region
#Region "敵１[１]の凧[108エンド追尾]_C_Val0_0_0の処理"
    ''' <summary>
    ''' Puts every slot of every enemy into the parked, inactive state that Move also uses: far
    ''' right at B270 + 2550, mid-height, zero speed. It then clears each enemy's fire counter, so
    ''' the first ring fires on the tenth Set call.
    ''' </summary>
    Private Sub InitTeki1_1_V18_108_En_C_Val0_0_0()  '初期化
        For Kazu0 As Integer = 0 To ch_Teki1_1_MAX
            For Kazu1 As Integer = 0 To ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX
                ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) = B270 + 2550
                ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                ch_Teki1_1_V18_108_En_C_Val0_0_0_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_C_Val0_0_0_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_C_Val0_0_0_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_C_Val0_0_0_acnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_C_Val0_0_0_stf(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_C_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_C_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_C_Val0_0_0_active(Kazu0, Kazu1) = 0
            Next
            ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 0
        Next
    End Sub
    ''' <summary>
    ''' Fills one free slot of a ring shot. Active slots are skipped, so when a ring comes round
    ''' again in a later cycle, only those of its slots that have already left the field are
    ''' relaunched.
    ''' </summary>
    Private Sub PutTeki1_1_V18_108_En_C_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)  '設定のみ
        If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Each scene has its own list of enemy indices whose shots start at Px+15, Py+15. VB's
            ' And binds tighter than Or, so each pair of comparisons forms one range.
            If m_Back_No = 1 Then
                If Kazu0 >= 4 And Kazu0 <= 9 _
                    Or Kazu0 >= 20 And Kazu0 <= 42 Then
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
                End If
            End If
            If m_Back_No = 2 Then
                If Kazu0 >= 0 And Kazu0 <= 7 _
                    Or Kazu0 >= 10 And Kazu0 <= 15 _
                    Or Kazu0 = 56 Then
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
                End If
            End If
            If m_Back_No = 3 Then
                If Kazu0 >= 0 And Kazu0 <= 9 _
                    Or Kazu0 >= 26 And Kazu0 <= 45 _
                    Or Kazu0 = 56 Then
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
                End If
            End If
            If m_Back_No = 4 Then
                If Kazu0 >= 4 And Kazu0 <= 12 _
                    Or Kazu0 >= 20 And Kazu0 <= 27 _
                Or Kazu0 = 56 Then
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
                End If
            End If
            If m_Back_No = 5 Then
                If Kazu0 >= 4 And Kazu0 <= 12 _
                    Or Kazu0 >= 36 And Kazu0 <= 55 _
                    Or Kazu0 = 56 Then
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
                End If
            End If
            ' Speed 16 px per frame applies to slots 0 to 107, the six rings of 18.
            If Kazu1 >= 0 And Kazu1 <= 107 Then
                ch_Teki1_1_V18_108_En_C_Val0_0_0_dx(Kazu0, Kazu1) = 16
                ch_Teki1_1_V18_108_En_C_Val0_0_0_dy(Kazu0, Kazu1) = 16
            End If
            ' Heading = 20° times the slot's place in its ring, plus PI, plus Atan2 of (shot
            ' centre x+5, y+5) minus (player centre Px+30, Py+30). Adding PI turns the
            ' away-from-player angle into a toward-player one, so place 0 is aimed and the other
            ' 17 are spaced 20° apart round a full turn. Example: shot at (100, 100) and player at
            ' (200, 100) give Atan2(-25, -125) ≈ -168.7°, plus 180° ≈ 11.3°, heading right and
            ' slightly down.
            If Kazu1 >= 0 And Kazu1 <= 17 Then ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 0)) * PI / 180 + PI + Atan2(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            ' Each later block of 18 slots repeats the same ring, offset by its first slot number.
            ' Aim is taken when Put runs, so each ring targets where the player is at that moment.
            If Kazu1 >= 18 And Kazu1 <= 35 Then ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 18)) * PI / 180 + PI + Atan2(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 36 And Kazu1 <= 53 Then ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 36)) * PI / 180 + PI + Atan2(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 54 And Kazu1 <= 71 Then ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 54)) * PI / 180 + PI + Atan2(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 72 And Kazu1 <= 89 Then ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 72)) * PI / 180 + PI + Atan2(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 90 And Kazu1 <= 107 Then ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 90)) * PI / 180 + PI + Atan2(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            '----(1)
            ch_Teki1_1_V18_108_En_C_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_C_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_C_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V18_108_En_C_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_C_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_C_Val0_0_0_active(Kazu0, Kazu1) = 1
            '-------------------
        End If
    End Sub
    ''' <summary>
    ''' Uses the same scene and enemy lists as Put, so every ring it fires gets its start point from
    ''' the enemy's Px and Py.
    ''' </summary>
    Private Sub SetTeki1_1_V18_108_En_C_Val0_0_0(ByVal Kazu0 As Integer)  '設定と動き
        If m_Back_No = 1 And _
            (Kazu0 >= 4 And Kazu0 <= 9 _
            Or Kazu0 >= 20 And Kazu0 <= 42) _
            Or m_Back_No = 2 And _
            (Kazu0 >= 0 And Kazu0 <= 7 _
            Or Kazu0 >= 10 And Kazu0 <= 15 _
            Or Kazu0 = 56) _
            Or m_Back_No = 3 And _
            (Kazu0 >= 0 And Kazu0 <= 9 _
            Or Kazu0 >= 26 And Kazu0 <= 45 _
            Or Kazu0 = 56) _
            Or m_Back_No = 4 And _
            (Kazu0 >= 4 And Kazu0 <= 12 _
            Or Kazu0 >= 20 And Kazu0 <= 27 _
            Or Kazu0 = 56) _
            Or m_Back_No = 5 And _
            (Kazu0 >= 4 And Kazu0 <= 12 _
            Or Kazu0 >= 36 And Kazu0 <= 55 _
            Or Kazu0 = 56) Then
            ' Per 200-count cycle, rings fire at counts 10, 15, 30, 35, 50 and 55: three pairs 5
            ' counts apart, each pair 20 counts after the last. From 56 to 199 the enemy fires
            ' nothing.
            ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) += 1
            If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 10 Then
                For i As Integer = 0 To 17
                    Call PutTeki1_1_V18_108_En_C_Val0_0_0(Kazu0, i)
                Next
            End If
            If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 15 Then
                For i As Integer = 18 To 35
                    Call PutTeki1_1_V18_108_En_C_Val0_0_0(Kazu0, i)
                Next
            End If
            If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 30 Then
                For i As Integer = 36 To 53
                    Call PutTeki1_1_V18_108_En_C_Val0_0_0(Kazu0, i)
                Next
            End If
            If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 35 Then
                For i As Integer = 54 To 71
                    Call PutTeki1_1_V18_108_En_C_Val0_0_0(Kazu0, i)
                Next
            End If
            If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 50 Then
                For i As Integer = 72 To 89
                    Call PutTeki1_1_V18_108_En_C_Val0_0_0(Kazu0, i)
                Next
            End If
            If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 55 Then
                For i As Integer = 90 To 107
                    Call PutTeki1_1_V18_108_En_C_Val0_0_0(Kazu0, i)
                Next
            End If
            ' Both branches wrap the counter at 200, so enemies 54 and 55 follow the same cycle as
            ' the rest.
            If Kazu0 = 54 Or Kazu0 = 55 Then
                If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) >= 200 Then ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 0
            Else
                If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) >= 200 Then ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same stepping, parking and hit flow as the other shot's Move, but the field margin is 60 px
    ''' on every side. The hit point is x+5, y+5, the same centre offset Put uses for aiming.
    ''' </summary>
    Private Sub MoveTeki1_1_V18_108_En_C_Val0_0_0()  '動き
        For Kazu0 As Integer = 0 To ch_Teki1_1_MAX
            For Kazu1 As Integer = 0 To ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX
                If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_V18_108_En_C_Val0_0_0_dx(Kazu0, Kazu1) * Cos(ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1))
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_V18_108_En_C_Val0_0_0_dy(Kazu0, Kazu1) * Sin(ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1))
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) <= -60 + WG Or ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) >= B270 + 60 + WG Or ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) >= B480 + 60 Then
                        ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) = B270 + 2550
                        ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                        ch_Teki1_1_V18_108_En_C_Val0_0_0_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_C_Val0_0_0_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_C_Val0_0_0_active(Kazu0, Kazu1) = 0
                    End If
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) > 0 Then
                        ' As with the other shot, a hit only sets BonBon, and the shot can set it
                        ' again on later frames while still inside the box.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If

            Next
        Next
    End Sub
#End Region
End Class
