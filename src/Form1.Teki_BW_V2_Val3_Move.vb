' Updates and draws turning bullets for the stage backgrounds where m_Back_No is 2, 4 or 5. Each
' bullet lives in two-dimensional arrays indexed by group dx and slot de. Those arrays hold the
' position x/y, per-axis speeds dx/dy, a heading dr in radians, a frame counter drt and an active
' flag. The move routine advances drt, steers dr through a fixed turn schedule for selected
' groups, steps the position, retires bullets that leave the field and flags a hit on the player.
' The draw routine then renders each active bullet of the same selected groups as a sprite rotated
' to its heading.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one step for each active bullet in every group from 0 to ch_Teki1_1_MAX, not only the
    ''' steered ones. Bullets outside the steered groups keep their heading and travel straight. The
    ''' order is steering, then movement, then the off-field check, then the hit test, so each stage
    ''' sees the values written by the one before it.
    ''' </summary>
    Private Sub MoveTeki1_1_BW_V2_Val3_0_0()
        '速度移動処理
        Dim de As Integer
        Dim dx As Integer
        For dx = 0 To ch_Teki1_1_MAX
            For de = 0 To ch_Teki1_1_BW_V2_Val3_0_0_MAX
                ' Only slots whose flag is exactly 1 are processed; a cleared slot keeps its
                ' parked values untouched.
                If 1 = ch_Teki1_1_BW_V2_Val3_0_0_active(dx, de) Then
                    '白黒中ボス02
                    If m_Back_No = 2 Then
                        '白黒中ボス04弾道
                        If dx = 56 Then
                            'st1
                            ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) + 1
                            ' Slots 0..19 turn one way. Counter 1 to 3 pins the heading at 250°.
                            ' Counter 4 to 23 subtracts 8° per frame, which is 20 frames and 160°
                            ' in all, ending at 90°. Counter 24 to 300 subtracts 0.9° per frame
                            ' for 277 frames, another 249.3°, reaching -159.3°. Angles are never
                            ' wrapped, so dr can go negative.
                            If de >= 0 And de <= 19 Then
                                ' Reassigned on each of the three frames rather than once, so the
                                ' first three moves always use 250° whatever dr held before.
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 1 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 3 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = 250.0# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 4 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 23 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) - 8.0# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 24 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 300 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) - 0.9# * Math.PI / 180.0#
                                ' Only the counter is reset, so dr keeps its last value for this
                                ' frame's move. The next frame reads 1 and snaps back to the start
                                ' heading, giving a 301-frame cycle.
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 301 Then ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) = 0
                            End If
                            'st2
                            If de >= 20 And de <= 39 Then
                                ' Mirror of slots 0..19 about 270°: start at 290°, add 8° for 20
                                ' frames to reach 450° (the 90° direction), then add 0.9° per
                                ' frame until the counter resets.
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 1 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 3 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = 290.0# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 4 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 23 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) + 8.0# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 24 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 300 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) + 0.9# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 301 Then ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) = 0
                            End If
                        End If
                    End If
                    ' Groups 32..35 get the same two-half schedule with a per-group offset, and
                    ' group 56 gets a sharper, shorter turn.
                    If m_Back_No = 4 Then
                        '白黒中ボス02弾道
                        If dx >= 32 And dx <= 35 Then
                            ' Incrementing before the range tests means a counter that starts at 0
                            ' reads 1 on the bullet's first processed frame, so it enters the
                            ' start-heading phase at once. Slots above 39, if any, only advance
                            ' the counter and keep their heading.
                            ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) + 1
                            If de >= 0 And de <= 19 Then
                                ' The start heading is offset by 0.8° per unit of
                                ' ch_Teki1_1_Rt1_10(dx). For example, a value of 10 gives 250 + 8
                                ' = 258°, and after the 160° turn the heading ends at 98° instead
                                ' of 90°.
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 1 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 3 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = (250.0# + 0.8 * ch_Teki1_1_Rt1_10(dx)) * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 4 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 23 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) - 8.0# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 24 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 300 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) - 0.9# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 301 Then ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) = 0
                            End If
                            If de >= 20 And de <= 39 Then
                                ' The mirror adds the same offset: a value of 10 gives 298°, which
                                ' turns to 458°, the same direction as 98°.
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 1 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 3 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = (290.0# + 0.8 * ch_Teki1_1_Rt1_10(dx)) * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 4 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 23 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) + 8.0# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 24 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 300 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) + 0.9# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 301 Then ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) = 0
                            End If
                        End If
                        '白黒中ボス04弾道
                        If dx = 56 Then
                            'st1
                            ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) + 1
                            ' Group 56 here holds 210° for counter 1..3, then subtracts 12° per
                            ' frame over counter 4..13 (10 frames, 120°) to reach 90°. It then
                            ' drifts at 0.9° per frame until the reset at 301.
                            If de >= 0 And de <= 19 Then
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 1 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 3 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = 210.0# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 4 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 13 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) - 12.0# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 14 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 300 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) - 0.9# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 301 Then ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) = 0
                            End If
                            'st2
                            If de >= 20 And de <= 39 Then
                                ' Mirror: 330° plus 120° gives 450°, again the 90° direction, so
                                ' both halves leave the sharp turn heading the same way.
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 1 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 3 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = 330.0# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 4 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 13 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) + 12.0# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 14 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 300 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) + 0.9# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 301 Then ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) = 0
                            End If
                        End If
                    End If
                    ' Groups 13..15 use the fixed 250°/290° schedule with no per-group offset.
                    ' Group 56 repeats the 210°/330° schedule used on background 4.
                    If m_Back_No = 5 Then
                        '白黒中ボス02弾道
                        If dx >= 13 And dx <= 15 Then
                            ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) + 1
                            If de >= 0 And de <= 19 Then
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 1 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 3 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = 250.0# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 4 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 23 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) - 8.0# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 24 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 300 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) - 0.9# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 301 Then ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) = 0
                            End If
                            If de >= 20 And de <= 39 Then
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 1 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 3 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = 290.0# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 4 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 23 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) + 8.0# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 24 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 300 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) + 0.9# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 301 Then ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) = 0
                            End If
                        End If
                        '白黒中ボス04弾道
                        If dx = 56 Then
                            'st1
                            ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) + 1
                            If de >= 0 And de <= 19 Then
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 1 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 3 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = 210.0# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 4 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 13 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) - 12.0# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 14 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 300 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) - 0.9# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 301 Then ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) = 0
                            End If
                            'st2
                            If de >= 20 And de <= 39 Then
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 1 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 3 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = 330.0# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 4 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 13 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) + 12.0# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 14 And ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) <= 300 Then ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) + 0.9# * Math.PI / 180.0#
                                If ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) >= 301 Then ch_Teki1_1_BW_V2_Val3_0_0_drt(dx, de) = 0
                            End If
                        End If
                    End If
                    ' The heading gives the direction while the dx and dy arrays scale each axis
                    ' separately. With equal values the bullet moves at that speed along dr;
                    ' otherwise the path is stretched along one axis. For example, dx = dy = 4 at
                    ' dr = 90° adds about 0 to x and 4 to y.
                    ch_Teki1_1_BW_V2_Val3_0_0_x(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_x(dx, de) + ch_Teki1_1_BW_V2_Val3_0_0_dx(dx, de) * Math.Cos(ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de))
                    ch_Teki1_1_BW_V2_Val3_0_0_y(dx, de) = ch_Teki1_1_BW_V2_Val3_0_0_y(dx, de) + ch_Teki1_1_BW_V2_Val3_0_0_dy(dx, de) * Math.Sin(ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de))
                    ' A bullet may go 330 beyond either side in x (bounds shifted by WG) and 60
                    ' beyond the top or bottom in y before it is retired; the tests are inclusive.
                    If ch_Teki1_1_BW_V2_Val3_0_0_x(dx, de) <= -330 + WG Or ch_Teki1_1_BW_V2_Val3_0_0_x(dx, de) >= B270 + WG + 330 Or ch_Teki1_1_BW_V2_Val3_0_0_y(dx, de) <= -60# Or ch_Teki1_1_BW_V2_Val3_0_0_y(dx, de) >= B480 + 60 Then
                        ' A retired bullet is parked far to the right with zero speed and its flag
                        ' cleared, so it neither moves nor draws until its flag is set to 1 again.
                        ch_Teki1_1_BW_V2_Val3_0_0_x(dx, de) = B270 + 2550
                        ch_Teki1_1_BW_V2_Val3_0_0_y(dx, de) = (B480 - 10) / 2
                        ch_Teki1_1_BW_V2_Val3_0_0_dx(dx, de) = 0
                        ch_Teki1_1_BW_V2_Val3_0_0_dy(dx, de) = 0
                        ch_Teki1_1_BW_V2_Val3_0_0_active(dx, de) = 0
                    End If
                    ' The hit test still runs on the frame a bullet was just parked, using the
                    ' parked coordinates. Only positions with x above 0 are tested.
                    If ch_Teki1_1_BW_V2_Val3_0_0_x(dx, de) > 0 Then
                        ' The test proceeds when the player flag is 1 or ch_Jiki1_1_BonBon is
                        ' still 0.
                        If 1 = ch_Jiki1_1_Active Or 0 = ch_Jiki1_1_BonBon Then
                            ' The hit box spans 30 in x and 40 in y, offset from the player
                            ' origin. With Px = 100 and Py = 200, a bullet hits when x is 120..150
                            ' and y is 230..270, bounds included.
                            If ch_Teki1_1_BW_V2_Val3_0_0_x(dx, de) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_V2_Val3_0_0_x(dx, de) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_BW_V2_Val3_0_0_y(dx, de) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_V2_Val3_0_0_y(dx, de) <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the flag is set; the bullet stays active and keeps
                                    ' flying, so it can trigger the same assignment on later
                                    ' frames.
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
    ''' Draws onto the given bitmap only the groups that the move routine steers for the current
    ''' m_Back_No, each group with its own image and size. Slots not flagged 1 are skipped, and
    ''' single-value loops such as 56 To 56 follow the same pattern as the wider ranges.
    ''' </summary>
    Private Sub DrawTeki1_1_BW_V2_Val3_0_0(ByVal CanvasWork As Bitmap)
        Dim dx As Integer
        Dim de As Integer

        ' Reassigned for each drawn bullet and disposed at the end of that bullet's block.
        Dim trans As System.Drawing.Drawing2D.Matrix
        Dim g As Graphics
        '白黒中ボス02
        If m_Back_No = 2 Then
            '白黒中ボス04弾道
            For dx = 56 To 56
                For de = 0 To ch_Teki1_1_BW_V2_Val3_0_0_MAX
                    If 1 = ch_Teki1_1_BW_V2_Val3_0_0_active(dx, de) Then
                        trans = New System.Drawing.Drawing2D.Matrix
                        ' The rotation is the heading in degrees minus 90, rounded to whole
                        ' degrees by CInt, about the bullet centre. A heading of 90° gives 0°, so
                        ' the sprite's tall side lies along the direction of travel; a heading of
                        ' 250° gives 160°.
                        trans.RotateAt(CInt(-90.0# + ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) * 180.0# / Math.PI),
                                       New Point(CInt(ch_Teki1_1_BW_V2_Val3_0_0_x(dx, de)),
                                                 CInt(ch_Teki1_1_BW_V2_Val3_0_0_y(dx, de))))
                        ' A fresh Graphics per bullet keeps each rotation separate. Its Transform
                        ' is set before drawing, and both objects are disposed right after, so
                        ' nothing carries over to the next bullet.
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = trans
                        ' The destination rectangle is centred on the bullet by subtracting half
                        ' the width and height. It matches the source size, so the top-left 20 by
                        ' 50 pixels of the image are drawn unscaled.
                        g.DrawImage(PicBoss02_Val11.Image, _
                               New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val3_0_0_x(dx, de) - 10), _
                                                       CInt(ch_Teki1_1_BW_V2_Val3_0_0_y(dx, de) - 25)), _
                                             New Size(20, 50)),
                               New Rectangle(New Point(0, 0), _
                                             New Size(20, 50)),
                               GraphicsUnit.Pixel)
                        g.Dispose()
                        trans.Dispose()
                    End If
                Next
            Next
        End If
        ' Draws groups 32..35 and then group 56, matching the groups steered on this background.
        If m_Back_No = 4 Then
            '白黒中ボス02弾道
            For dx = 32 To 35
                For de = 0 To ch_Teki1_1_BW_V2_Val3_0_0_MAX
                    If 1 = ch_Teki1_1_BW_V2_Val3_0_0_active(dx, de) Then
                        trans = New System.Drawing.Drawing2D.Matrix
                        trans.RotateAt(CInt(-90.0# + ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) * 180.0# / Math.PI),
                                       New Point(CInt(ch_Teki1_1_BW_V2_Val3_0_0_x(dx, de)),
                                                 CInt(ch_Teki1_1_BW_V2_Val3_0_0_y(dx, de))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = trans
                        ' A narrower 16 by 44 sprite, centred by subtracting 8 and 22.
                        g.DrawImage(PicSt4_Szak6_Robo0_5_Val01.Image, _
                               New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val3_0_0_x(dx, de) - 8), _
                                                       CInt(ch_Teki1_1_BW_V2_Val3_0_0_y(dx, de) - 22)), _
                                             New Size(16, 44)), _
                               New Rectangle(New Point(0, 0), _
                                             New Size(16, 44)), _
                               GraphicsUnit.Pixel)
                        g.Dispose()
                        trans.Dispose()
                    End If
                Next
            Next
            '白黒中ボス04弾道
            For dx = 56 To 56
                For de = 0 To ch_Teki1_1_BW_V2_Val3_0_0_MAX
                    If 1 = ch_Teki1_1_BW_V2_Val3_0_0_active(dx, de) Then
                        trans = New System.Drawing.Drawing2D.Matrix
                        trans.RotateAt(CInt(-90.0# + ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) * 180.0# / Math.PI),
                                       New Point(CInt(ch_Teki1_1_BW_V2_Val3_0_0_x(dx, de)),
                                                 CInt(ch_Teki1_1_BW_V2_Val3_0_0_y(dx, de))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = trans
                        ' Same 16 by 44 geometry as the groups 32..35 sprite but taken from a
                        ' different image.
                        g.DrawImage(PicBoss04_Val11.Image, _
                               New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val3_0_0_x(dx, de) - 8), _
                                                       CInt(ch_Teki1_1_BW_V2_Val3_0_0_y(dx, de) - 22)), _
                                             New Size(16, 44)), _
                               New Rectangle(New Point(0, 0), _
                                             New Size(16, 44)), _
                               GraphicsUnit.Pixel)
                        g.Dispose()
                        trans.Dispose()
                    End If
                Next
            Next
        End If
        ' Draws groups 13..15 and then group 56, matching the groups steered on this background.
        If m_Back_No = 5 Then
            '白黒中ボス02弾道
            For dx = 13 To 15
                For de = 0 To ch_Teki1_1_BW_V2_Val3_0_0_MAX
                    If 1 = ch_Teki1_1_BW_V2_Val3_0_0_active(dx, de) Then
                        trans = New System.Drawing.Drawing2D.Matrix
                        trans.RotateAt(CInt(-90.0# + ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) * 180.0# / Math.PI),
                                       New Point(CInt(ch_Teki1_1_BW_V2_Val3_0_0_x(dx, de)),
                                                 CInt(ch_Teki1_1_BW_V2_Val3_0_0_y(dx, de))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = trans
                        ' A 14 by 46 sprite centred with offsets 7 and 23.
                        g.DrawImage(PicSt5_Szak1_Robo0_8_Val04.Image, _
                               New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val3_0_0_x(dx, de) - 7), _
                                                       CInt(ch_Teki1_1_BW_V2_Val3_0_0_y(dx, de) - 23)), _
                                             New Size(14, 46)), _
                               New Rectangle(New Point(0, 0), _
                                             New Size(14, 46)), _
                               GraphicsUnit.Pixel)
                        g.Dispose()
                        trans.Dispose()
                    End If
                Next
            Next
            '白黒中ボス04弾道
            For dx = 56 To 56
                For de = 0 To ch_Teki1_1_BW_V2_Val3_0_0_MAX
                    If 1 = ch_Teki1_1_BW_V2_Val3_0_0_active(dx, de) Then
                        trans = New System.Drawing.Drawing2D.Matrix
                        trans.RotateAt(CInt(-90.0# + ch_Teki1_1_BW_V2_Val3_0_0_dr(dx, de) * 180.0# / Math.PI),
                                       New Point(CInt(ch_Teki1_1_BW_V2_Val3_0_0_x(dx, de)),
                                                 CInt(ch_Teki1_1_BW_V2_Val3_0_0_y(dx, de))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = trans
                        ' The largest sprite drawn here, 22 by 56, centred with offsets 11 and 28
                        ' so it still rotates about the bullet position.
                        g.DrawImage(PicBoss05_Val11.Image, _
                               New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val3_0_0_x(dx, de) - 11), _
                                                       CInt(ch_Teki1_1_BW_V2_Val3_0_0_y(dx, de) - 28)), _
                                             New Size(22, 56)), _
                               New Rectangle(New Point(0, 0), _
                                             New Size(22, 56)), _
                               GraphicsUnit.Pixel)
                        g.Dispose()
                        trans.Dispose()
                    End If
                Next
            Next
        End If
    End Sub
End Class
