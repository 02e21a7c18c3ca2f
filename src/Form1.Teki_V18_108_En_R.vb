' Moves, draws and spawns two families of shots stored in parallel 2-D arrays indexed by (Kazu0,
' Kazu1); the per-shot arrays are x, y, dx, dy, dr and active, plus bookkeeping fields in the R
' family. For the R family, Init parks every slot, and Set is called once per tick per Kazu0 to
' advance that row's counter and fire rings through Put at fixed counts. Move then advances every
' active shot, parks shots that leave the screen margin and sets ch_Jiki1_1_BonBon when a shot
' centre enters the ch_Jiki1_1 hit box. Draw renders the L family only, choosing rows and images
' by m_Back_No.
Option Explicit On 

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Field Declarations"
#End Region

#Region "V18_108_En_L_Val1_0_0"

    ''' <summary>
    ''' Scans every row and slot of the L family once per call, so one call is one movement tick;
    ''' the movement, parking and hit test match MoveTeki1_1_V18_108_En_R_Val0_0_0 step for step.
    ''' </summary>
    Private Sub MoveTeki1_1_V18_108_En_L_Val1_0_0()
        ' 移動パターンは1のパターン
        Dim Kazu0, Kazu1 As Integer
        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX
                If ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                    ' dx and dy act as separate speeds along the heading dr, which is in radians.
                    ' With dx = dy = 16 and dr = π/2, x is unchanged and y grows by 16, so the
                    ' shot moves down the screen.
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_V18_108_En_L_Val1_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1))
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_V18_108_En_L_Val1_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1))

                    ' The shot is live while x stays inside (-60 + WG, B270 + 60 + WG) and y
                    ' inside (-60, B480 + 60), which leaves a 60-pixel margin around the field
                    ' offset by WG.
                    If ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) <= -60 + WG Or
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) >= B270 + 60 + WG Or
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) <= -60 Or
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) >= B480 + 60 Then
                        ' A shot that leaves the field is parked far to the right at B270 + 2550
                        ' and stopped, so stale coordinates cannot be drawn on screen or land
                        ' inside the hit box.
                        ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) = B270 + 2550
                        ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                        ch_Teki1_1_V18_108_En_L_Val1_0_0_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_L_Val1_0_0_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 0
                    End If

                    ' Only shots with x > 0 are tested against ch_Jiki1_1. The test runs after the
                    ' bounds check, so a shot parked this tick is tested at its parked position.
                    If ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) > 0 Then
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The shot's centre is taken as (x + 5, y + 5). It hits when that
                            ' point lies in the 30 by 40 box from (Px + 20, Py + 30) to (Px + 50,
                            ' Py + 70). A hit only sets ch_Jiki1_1_BonBon = 1, and the shot stays
                            ' active.
                            If (ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Px + 50) Then
                                If ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Py + 70 Then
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
    ''' Draws each active L-family shot onto CanvasWork, rotated to its heading. Only certain rows
    ''' are drawn for m_Back_No 3, 4 and 5, each row with its own sprite; for any other m_Back_No
    ''' nothing is drawn.
    ''' </summary>
    Private Sub DrawTeki1_1_V18_108_En_L_Val1_0_0(ByVal CanvasWork As Bitmap)
        Dim Kazu0, Kazu1 As Integer

        ' For m_Back_No 3, only row 39 is drawn.
        If m_Back_No = 3 Then
            Kazu0 = 39
            For Kazu1 = 0 To ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX
                If ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                    '// 回転した座標系を作成
                    Dim m As New Drawing2D.Matrix()
                    ' dr is turned into degrees, and 90 is subtracted, so a shot heading straight
                    ' down (dr = π/2) is drawn unrotated and the sprite's long vertical axis
                    ' follows the direction of travel. CInt rounds both the angle and the pivot to
                    ' whole numbers.
                    m.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1))))
                    ' A new Graphics is made for each shot because its Transform is set per shot.
                    ' Disposing both the Graphics and the Matrix at the end of the block frees
                    ' their GDI+ handles every iteration.
                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                    g.Transform = m
                    ' The 14×40 source area is placed with its top-left at (x - 7, y - 20), so the
                    ' sprite is centred on the shot position, which is also the rotation pivot.
                    g.DrawImage(PicSt3_Szak4_Hou0_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) - 14 / 2), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) - 40 / 2)), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                    g.Dispose()
                    m.Dispose()
                End If
            Next
        End If

        If m_Back_No = 4 Then
            Kazu0 = 56
            For Kazu1 = 0 To ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX
                If ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                    '// 回転した座標系を作成
                    Dim m As New Drawing2D.Matrix()
                    m.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1))))
                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                    g.Transform = m
                    ' 32 / 4 = 8 and 160 / 8 = 20 are half of the 16×40 size, so this sprite is
                    ' also centred on (x, y).
                    g.DrawImage(PicBoss04_Val07.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) - 32 / 4), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) - 160 / 8)), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                    g.Dispose()
                    m.Dispose()
                End If
            Next
        End If

        If m_Back_No = 5 Then
            ' For m_Back_No 5, three sprite kinds are drawn: rows 13–15, rows 44–47 and row 56. In
            ' each, the subtracted offsets are half the drawn size (7 and 23 for 14×46, 8 and 23
            ' for 16×46, 10 and 24 for 20×48).
            For Kazu0 = 13 To 15
                For Kazu1 = 0 To ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX
                    If ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                        '// 回転した座標系を作成
                        Dim m As New Drawing2D.Matrix()
                        m.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        g.DrawImage(PicSt5_Szak1_Robo0_11_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) - 14 / 2), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) - 92 / 4)), New Size(14, 46)), New Rectangle(New Point(0, 0), New Size(14, 46)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
            For Kazu0 = 44 To 47
                For Kazu1 = 0 To ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX
                    If ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                        '// 回転した座標系を作成
                        Dim m As New Drawing2D.Matrix()
                        m.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        g.DrawImage(PicSt5_Szak2_Robo0_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) - 16 / 2), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) - 184 / 8)), New Size(16, 46)), New Rectangle(New Point(0, 0), New Size(16, 46)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
            Kazu0 = 56
            For Kazu1 = 0 To ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX
                If ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                    '// 回転した座標系を作成
                    Dim m As New Drawing2D.Matrix()
                    m.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1))))
                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                    g.Transform = m
                    g.DrawImage(PicBoss05_Val07.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) - 40 / 4), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) - 192 / 8)), New Size(20, 48)), New Rectangle(New Point(0, 0), New Size(20, 48)), GraphicsUnit.Pixel)
                    g.Dispose()
                    m.Dispose()
                End If
            Next
        End If
    End Sub
#End Region


#Region "V18_108_En_R_Val0_0_0"

    ''' <summary>
    ''' Resets every R-family slot in every row to the parked, stopped and inactive state, and
    ''' zeroes each row's fire counter. This must run before SetTeki1_1_V18_108_En_R_Val0_0_0 starts
    ''' counting and before Put looks at the active flags.
    ''' </summary>
    Private Sub InitTeki1_1_V18_108_En_R_Val0_0_0()
        Dim Kazu0, Kazu1 As Integer
        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX
                ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = B270 + 2550
                ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                ch_Teki1_1_V18_108_En_R_Val0_0_0_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val0_0_0_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val0_0_0_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val0_0_0_acnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val0_0_0_stf(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val0_0_0_active(Kazu0, Kazu1) = 0
            Next
            ' The per-row counter drives the firing schedule in SetTeki1_1_V18_108_En_R_Val0_0_0,
            ' so clearing it restarts that row's cycle from the beginning.
            ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 0
        Next
    End Sub

    ''' <summary>
    ''' Spawns the shot in slot (Kazu0, Kazu1) only if that slot is inactive, so a slot whose
    ''' earlier shot is still in flight is skipped rather than restarted. The start point comes from
    ''' the row's ch_Teki1_1_Px/Py plus an offset chosen by m_Back_No and Kazu0.
    ''' </summary>
    Private Sub PutTeki1_1_V18_108_En_R_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' パターン０とパターン１の弾
        If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(Kazu0, Kazu1) = 0 Then


            ' Each m_Back_No/Kazu0 pair has its own fixed offset. For example, with m_Back_No 1
            ' and row 56 the start point is (Px + 235, Py - 13). A pair not listed here leaves x
            ' and y as they were.
            If m_Back_No = 1 Then
                If Kazu0 = 56 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 220
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 152
                End If
            End If

            If m_Back_No = 2 Then
                If Kazu0 = 56 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 186
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165
                End If
            End If

            If m_Back_No = 3 Then
                If Kazu0 >= 20 And Kazu0 <= 25 Then
                    ' Here the offset also follows the row's ch_Teki1_1_Rt1_2 and ch_Teki1_1_Rt1_3
                    ' values, so the start point shifts as those values change.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 + 80 + ch_Teki1_1_Rt1_2(Kazu0) + 3.8 * ch_Teki1_1_Rt1_3(Kazu0) + 13 + 160
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 27 - 43 + 30 + 40
                End If
                If Kazu0 = 39 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 2.2 * ch_Teki1_1_Rt1_2(Kazu0) + 70 + 30
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 60 + 3 + 37 + 40
                End If
                If Kazu0 = 56 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 230
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 73
                End If
            End If

            If m_Back_No = 4 Then
                If Kazu0 >= 32 And Kazu0 <= 35 Then
                    ' The start point is placed on a circle of radius 110 around a shifted centre,
                    ' at an angle of 50 + 3·Rt1_10 degrees. When Rt1_10 = 0 the angle is 50°,
                    ' adding about 70.7 to x and about 84.3 to y.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 54 + 69 + ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 30 + 69 - 4 + 110 * Math.Cos((50 + 3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 33 - 32 + 52 + 31 + 36 + 110 * Math.Sin((50 + 3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                End If
                If Kazu0 >= 36 And Kazu0 <= 39 Then
                    ' Same idea with radius 250 and angle 90 - 1.5·Rt1_10 degrees. When Rt1_10 = 0
                    ' the point sits straight below the centre, adding 0 to x and 250 to y.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + ch_Teki1_1_Rt1_2(Kazu0) + 6.2 * ch_Teki1_1_Rt1_3(Kazu0) + 4.2 * ch_Teki1_1_Rt1_4(Kazu0) + 50 + 250 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 19 - 38 - 54 - 1 + 43 + 60 + 250 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                End If
                If Kazu0 = 56 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 230
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 73
                End If
            End If

            If m_Back_No = 5 Then
                If Kazu0 >= 13 And Kazu0 <= 15 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 105 + 120 + 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 240
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 3 + 40
                End If
                If Kazu0 >= 44 And Kazu0 <= 47 Then
                    ' Radius 116, with the angle falling 1.5° per unit of Rt1_10, measured from
                    ' straight down.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 13 + 28 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 1.7 * ch_Teki1_1_Rt1_3(Kazu0) + 70 + 24 + 116 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 43 - 23 + 58 + 56 + 35 + 116 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                End If
                If Kazu0 = 56 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 220
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 135
                End If
            End If


            ' Every slot fired by SetTeki1_1_V18_108_En_R_Val0_0_0 (0–107) moves 16 units per tick
            ' along its heading.
            If Kazu1 >= 0 And Kazu1 <= 107 Then
                ch_Teki1_1_V18_108_En_R_Val0_0_0_dx(Kazu0, Kazu1) = 16
                ch_Teki1_1_V18_108_En_R_Val0_0_0_dy(Kazu0, Kazu1) = 16
            End If

            ' Slots are in groups of 18, and each slot's heading is 20° times its index within the
            ' group, added to the direction from the shot centre toward (Px + 30, Py + 30). Atan2
            ' of (shot minus target), plus π, gives that direction. The first slot of a group
            ' therefore aims at ch_Jiki1_1, and the 18 slots together make an even 360° ring. For
            ' example, slot 40 turns 20·(40-36) = 80° away from the aimed line.
            If Kazu1 >= 0 And Kazu1 <= 17 Then ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 0) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 18 And Kazu1 <= 35 Then ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 18) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 36 And Kazu1 <= 53 Then ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 36) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 54 And Kazu1 <= 71 Then ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 54) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 72 And Kazu1 <= 89 Then ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 72) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 90 And Kazu1 <= 107 Then ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 90) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            'Kazu0:弾番号
            'Kazu1:始まる時間
            ch_Teki1_1_V18_108_En_R_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_R_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ' active = 1 is set last, after every field is filled in, so
            ' MoveTeki1_1_V18_108_En_R_Val0_0_0 only sees fully initialised shots.
            ch_Teki1_1_V18_108_En_R_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V18_108_En_R_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_R_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_R_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Advances the fire counter of row Kazu0 by one per call. At fixed counts it fires one 18-shot
    ''' ring through PutTeki1_1_V18_108_En_R_Val0_0_0, and then wraps the counter, so the pattern
    ''' repeats.
    ''' </summary>
    Private Sub SetTeki1_1_V18_108_En_R_Val0_0_0(ByVal Kazu0 As Integer)

        ' The rows accepted for each m_Back_No are exactly the rows that
        ' PutTeki1_1_V18_108_En_R_Val0_0_0 gives a start point for. Any other row is neither
        ' counted nor fired.
        If (m_Back_No = 1 And Kazu0 = 56) Or
            (m_Back_No = 2 And Kazu0 = 56) Or
            (m_Back_No = 3 And (Kazu0 >= 20 And Kazu0 <= 25 Or Kazu0 = 39 Or Kazu0 = 56)) Or
            (m_Back_No = 4 And (Kazu0 >= 32 And Kazu0 <= 39 Or Kazu0 = 56)) Or
            (m_Back_No = 5 And (Kazu0 >= 13 And Kazu0 <= 15 Or Kazu0 >= 44 And Kazu0 <= 47 Or Kazu0 = 56)) Then
            ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) += 1
            ' Rings fire at counts 10, 15, 30, 35, 50 and 55, using slot groups 0–17, 18–35,
            ' 36–53, 54–71, 72–89 and 90–107 in that order. This gives three pairs of rings 5
            ' ticks apart, with each ring re-aimed at the ch_Jiki1_1 position at that moment.
            If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 10 Then
                For Kazu1 As Integer = 0 To 17
                    PutTeki1_1_V18_108_En_R_Val0_0_0(Kazu0, Kazu1)
                Next
            End If
            If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 20 - 5 Then
                For Kazu1 As Integer = 18 To 35
                    PutTeki1_1_V18_108_En_R_Val0_0_0(Kazu0, Kazu1)
                Next
            End If
            If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 40 - 10 Then
                For Kazu1 As Integer = 36 To 53
                    PutTeki1_1_V18_108_En_R_Val0_0_0(Kazu0, Kazu1)
                Next
            End If
            If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 40 - 5 Then
                For Kazu1 As Integer = 54 To 71
                    PutTeki1_1_V18_108_En_R_Val0_0_0(Kazu0, Kazu1)
                Next
            End If
            If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 60 - 10 Then
                For Kazu1 As Integer = 72 To 89
                    PutTeki1_1_V18_108_En_R_Val0_0_0(Kazu0, Kazu1)
                Next
            End If
            If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 60 - 5 Then
                For Kazu1 As Integer = 90 To 107
                    PutTeki1_1_V18_108_En_R_Val0_0_0(Kazu0, Kazu1)
                Next
            End If

            ' In both branches the counter returns to 0 once it reaches 1000 / 5 = 200, so the six
            ' rings repeat every 200 calls. On the call after a wrap the count is 1.
            If Kazu0 = 54 Or Kazu0 = 55 Then
                If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) >= (1000 / 5) Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 0
                End If
            Else
                If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) >= (1000 / 5) Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Advances every active R-family shot by one tick. It parks shots that leave the field margin
    ''' and sets ch_Jiki1_1_BonBon when a shot centre falls in the ch_Jiki1_1 box, with the same
    ''' bounds and box as the L family.
    ''' </summary>
    Private Sub MoveTeki1_1_V18_108_En_R_Val0_0_0()
        Dim Kazu0, Kazu1 As Integer
        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX
                If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_V18_108_En_R_Val0_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1))
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_V18_108_En_R_Val0_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1))

                    ' The bounds match those of the L family: a 60-pixel margin around the field
                    ' shifted by WG horizontally. Leaving these bounds frees the slot, so
                    ' PutTeki1_1_V18_108_En_R_Val0_0_0 can reuse it.
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) <= -60 + WG Or
                        ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) >= B270 + 60 + WG Or
                        ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) <= -60 Or
                        ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) >= B480 + 60 Then
                        ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = B270 + 2550
                        ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                        ch_Teki1_1_V18_108_En_R_Val0_0_0_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_R_Val0_0_0_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_R_Val0_0_0_active(Kazu0, Kazu1) = 0
                    End If

                    ' The hit box is 30 by 40, from (Px + 20, Py + 30) to (Px + 50, Py + 70),
                    ' tested against the shot centre (x + 5, y + 5). A hit leaves the shot in
                    ' flight and only raises ch_Jiki1_1_BonBon.
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) > 0 Then
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            If (ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Px + 50) Then
                                If ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Py + 70 Then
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
