' Draws rotated projectile sprites for the current m_Back_No, and runs a pool of left-arm weapon
' projectiles for enemy indices 44 to 47 when m_Back_No is 5. Every projectile lives in parallel
' two-dimensional arrays indexed by (enemy index Kazu0, slot Kazu1), with an active flag of 1
' marking a slot in use. For the left-arm pool, Init parks and clears every slot first. Each call
' to Set advances a per-enemy counter and spawns slots through Put on fixed counts. Move then
' advances active slots, retires those that leave the field and raises the player hit flag, while
' Draw renders the active slots onto the work bitmap.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '    Teki1_1_Hou_R_V1_Val0_0_0   弾

    ' =================================
    '   弾    ************************************************************************************************************************************
    ' =================================
#Region "弾"


    ''' <summary>
    ''' Renders the active slots of the Hou_R_V1 projectile arrays onto CanvasWork, choosing which
    ''' enemy-index ranges to scan and which sprite to use from m_Back_No, so one call draws only
    ''' the groups belonging to that value.
    ''' </summary>
    Private Sub DrawTeki1_1_Hou_R_V1_Val0_0_0(ByVal CanvasWork As Bitmap)

        ' Each m_Back_No block scans only its own fixed enemy-index ranges, so slots marked active
        ' under other indices are not drawn while this value is set.
        If m_Back_No = 1 Then
            For Kazu0 As Integer = 16 To 19
                For Kazu1 As Integer = 0 To ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX
                    ' Only slots flagged 1 are drawn; any other value, including the 0 left by
                    ' reset, is skipped.
                    If ch_Teki1_1_Hou_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

                        Dim g As Graphics
                        Dim mat As New System.Drawing.Drawing2D.Matrix()
                        ' The dr field is a heading in radians, converted to degrees and shifted
                        ' by -90, so a heading of 0 gives -90 degrees and a heading of Math.PI / 2
                        ' gives 0 degrees. CInt rounds the angle to whole degrees, and RotateAt
                        ' pivots on the projectile's own (x, y), so the sprite turns about its
                        ' centre.
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1)))
                        ' A fresh Graphics object is made for every projectile so that one
                        ' projectile's rotation transform is never carried into the next draw.
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        If Kazu0 >= 16 And Kazu0 <= 19 Then
                            ' The destination rectangle starts half the sprite size up and left of
                            ' (x, y), so the 34 by 58 source is centred on the projectile. For
                            ' example, at (100, 200) it covers x 83 to 117 and y 171 to 229.
                            g.DrawImage(PicSzak2_Hou0_3_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) - 17, ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) - 29), New Size(34, 58)), New Rectangle(New Point(0, 0), New Size(34, 58)), GraphicsUnit.Pixel)
                        End If
                        ' Both the Graphics and the Matrix are released for every drawn
                        ' projectile, because this runs per slot on every redraw.
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
            For Kazu0 As Integer = 34 To 36
                For Kazu1 As Integer = 0 To ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Hou_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

                        Dim g As Graphics
                        Dim mat As New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        If Kazu0 >= 34 And Kazu0 <= 36 Then
                            ' Same centring rule as above: half of 14 by 42 is subtracted, giving
                            ' offsets of 7 and 21.
                            g.DrawImage(PicSt1_Bzak0_5_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) - 7, ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) - 21), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
            For Kazu0 As Integer = 43 To 47
                For Kazu1 As Integer = 0 To ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Hou_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

                        Dim g As Graphics
                        Dim mat As New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        If Kazu0 >= 43 And Kazu0 <= 47 Then
                            ' The 18 by 36 sprite is centred with offsets of 9 and 18.
                            g.DrawImage(PicSt1_Bzak1_6_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) - 9, ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) - 18), New Size(18, 36)), New Rectangle(New Point(0, 0), New Size(18, 36)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
        End If


        If m_Back_No = 2 Then
            For Kazu0 As Integer = 40 To 46
                For Kazu1 As Integer = 0 To ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Hou_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

                        Dim g As Graphics
                        Dim mat As New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        ' In this block the scanned range 40 to 46 is split in two: indices 40 to
                        ' 42 use the first sprite, and 43 to 46 use the second one below.
                        If Kazu0 >= 40 And Kazu0 <= 42 Then
                            g.DrawImage(PicSzak3_Hou0_9_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) - 9, ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) - 24), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
                        End If
                        If Kazu0 >= 43 And Kazu0 <= 46 Then
                            ' For indices 43 to 46, the 38 by 50 sprite is centred with offsets of
                            ' 19 and 25.
                            g.DrawImage(PicSt2_Bzak2_6_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) - 19, ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) - 25), New Size(38, 50)), New Rectangle(New Point(0, 0), New Size(38, 50)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
        End If

        If m_Back_No = 3 Then
            For Kazu0 As Integer = 10 To 25
                For Kazu1 As Integer = 0 To ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Hou_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

                        Dim g As Graphics
                        Dim mat As New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        ' Every index from 10 to 25 shares this one 10 by 38 sprite, so no
                        ' per-index check is needed.
                        g.DrawImage(PicSt3_Bzak0_13_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) - 5, ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) - 19), New Size(10, 38)), New Rectangle(New Point(0, 0), New Size(10, 38)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
            ' This loop covers the single index 39, which gets its own 38 by 50 sprite.
            For Kazu0 As Integer = 39 To 39
                For Kazu1 As Integer = 0 To ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Hou_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

                        Dim g As Graphics
                        Dim mat As New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        g.DrawImage(PicSt3_Bzak1_5_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) - 19, ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) - 25), New Size(38, 50)), New Rectangle(New Point(0, 0), New Size(38, 50)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
        End If

        If m_Back_No = 4 Then
            For Kazu0 As Integer = 10 To 15
                For Kazu1 As Integer = 0 To ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Hou_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

                        Dim g As Graphics
                        Dim mat As New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        ' The sprite is square at 48 by 48, so both offsets are 24 and any
                        ' rotation stays inside the same centred square.
                        g.DrawImage(PicSt4_Szak5_Hou0_3_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) - 24, ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) - 24), New Size(48, 48)), New Rectangle(New Point(0, 0), New Size(48, 48)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
            For Kazu0 As Integer = 28 To 31
                For Kazu1 As Integer = 0 To ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Hou_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

                        Dim g As Graphics
                        Dim mat As New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        ' Indices 28 to 31 use a 36 by 50 sprite, centred with offsets of 18 and
                        ' 25.
                        g.DrawImage(PicSzak7_Hou02_Val01.Image, New Rectangle(New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) - 18, ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) - 25), New Size(36, 50)), New Rectangle(New Point(0, 0), New Size(36, 50)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
        End If

        If m_Back_No = 5 Then
            For Kazu0 As Integer = 26 To 29
                For Kazu1 As Integer = 0 To ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Hou_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

                        Dim g As Graphics
                        Dim mat As New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        If Kazu0 >= 26 And Kazu0 <= 29 Then
                            ' The 20 by 46 sprite for indices 26 to 29 is centred with offsets of
                            ' 10 and 23.
                            g.DrawImage(PicSt5_Tzak2_Sfs0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) - 10, ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) - 23), New Size(20, 46)), New Rectangle(New Point(0, 0), New Size(20, 46)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
            For Kazu0 As Integer = 40 To 43
                For Kazu1 As Integer = 0 To ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Hou_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

                        Dim g As Graphics
                        Dim mat As New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        If Kazu0 >= 40 And Kazu0 <= 43 Then
                            ' Indices 40 to 43 use a 44 by 44 square sprite, centred with offsets
                            ' of 22.
                            g.DrawImage(PicSt5_Szak2_Hou0_5_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) - 22, ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) - 22), New Size(44, 44)), New Rectangle(New Point(0, 0), New Size(44, 44)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
            For Kazu0 As Integer = 44 To 53
                For Kazu1 As Integer = 0 To ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Hou_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

                        Dim g As Graphics
                        Dim mat As New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        ' The scanned range 44 to 53 is split: 44 to 47 draw a 14 by 46 sprite,
                        ' and 48 to 53 draw the 22 by 42 sprite below.
                        If Kazu0 >= 44 And Kazu0 <= 47 Then
                            g.DrawImage(PicSt5_Szak2_Robo0_15_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) - 7, ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) - 23), New Size(14, 46)), New Rectangle(New Point(0, 0), New Size(14, 46)), GraphicsUnit.Pixel)
                        End If
                        If Kazu0 >= 48 And Kazu0 <= 53 Then
                            g.DrawImage(PicSt5_Szak2_Hou0_5_Val02.Image, New Rectangle(New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) - 11, ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) - 21), New Size(22, 42)), New Rectangle(New Point(0, 0), New Size(22, 42)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
            For Kazu0 As Integer = 55 To 55
                For Kazu1 As Integer = 0 To ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Hou_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

                        Dim g As Graphics
                        Dim mat As New System.Drawing.Drawing2D.Matrix()
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        ' Index 55 draws the largest sprite here, 104 by 82, centred with offsets
                        ' of 52 and 41, still rotated about its own (x, y).
                        g.DrawImage(PicSt5_Szak2_Hou0_5_Val01.Image, New Rectangle(New Point(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) - 52, ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) - 41), New Size(104, 82)), New Rectangle(New Point(0, 0), New Size(104, 82)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
        End If


    End Sub


#End Region

    ' =================================
    '   敵の武器    左腕****************************************************************************************************************************
    ' =================================
#Region "敵の武器　左腕"


    ''' <summary>
    ''' Resets every slot of every enemy index in the left-arm pool to an inactive, motionless state
    ''' and zeroes each enemy's spawn counter. It must run before Set, Move or Draw rely on these
    ''' arrays.
    ''' </summary>
    Private Sub InitTeki1_1_Arm_L_V1_Val0_0_0()

        Dim Kazu1 As Integer
        Dim Kazu0 As Integer

        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To ch_Teki1_1_Arm_L_V1_Val0_0_0_MAX
                ' Inactive slots are parked at x = B270 + 2550, far past the right edge that Move
                ' checks, and vertically at (B480 - 10) / 2. Move uses the same parking values
                ' when it retires a slot.
                ch_Teki1_1_Arm_L_V1_Val0_0_0_x(Kazu0, Kazu1) = B270 + 2550
                ch_Teki1_1_Arm_L_V1_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                ch_Teki1_1_Arm_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_L_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_L_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_L_V1_Val0_0_0_stf(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_L_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_L_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_Arm_L_V1_Val0_0_0_active(Kazu0, Kazu1) = 0
            Next Kazu1
            ' The per-enemy counter that Set advances is cleared here, so spawning restarts from
            ' the beginning of its cycle.
            ch_Teki1_1_Arm_L_V1_Val0_0_0_cnt(Kazu0) = 0
        Next Kazu0

    End Sub
    ''' <summary>
    ''' Launches one left-arm projectile in slot (Kazu0, Kazu1), but only if that slot is inactive,
    ''' so a projectile still in flight is never overwritten.
    ''' </summary>
    Private Sub PutTeki1_1_Arm_L_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_Arm_L_V1_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            ' Position and heading are computed only for m_Back_No 5 and indices 44 to 47. In any
            ' other case, the slot keeps whatever position and heading it already held.
            If m_Back_No = 5 Then
                If Kazu0 >= 44 And Kazu0 <= 47 Then
                    ' The spawn point is 100 pixels from an offset of the enemy's Px and Py, along
                    ' the launch angle 80 - 1.5 * Rt1_10 degrees. With Rt1_10 = 0, the angle is 80
                    ' degrees, x = Px - 87 - 0.8 * Rt1_2 - 1.7 * Rt1_3 + about 17.4, and y = Py +
                    ' 58 + about 98.5.
                    ch_Teki1_1_Arm_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 13 - 28 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 1.7 * ch_Teki1_1_Rt1_3(Kazu0) - 70 + 24 + 100 * Math.Cos((80 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Arm_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 43 - 23 + 58 + 56 + 35 + 100 * Math.Sin((80 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ' The heading is set only for slots 0 to 19, in radians, and matches the angle
                    ' used for the spawn point, so the projectile flies straight outward from
                    ' where it appears.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Arm_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
            End If

            ' Move multiplies dx by the cosine and dy by the sine of the heading, so equal values
            ' of 9 give a speed of 9 pixels per move call in any direction.
            ch_Teki1_1_Arm_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
            ch_Teki1_1_Arm_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
            ch_Teki1_1_Arm_L_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_L_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_L_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Arm_L_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_L_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' The slot becomes active only after all of its fields are set, so Move and Draw never
            ' see a half-initialised slot.
            ch_Teki1_1_Arm_L_V1_Val0_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Launches slot i when the enemy's counter equals 4 * i, written as i + 3 * i. For example,
    ''' slot 2 fires on count 8.
    ''' </summary>
    Private Sub SetPtn1Teki1_1_Arm_L_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        If ch_Teki1_1_Arm_L_V1_Val0_0_0_cnt(Kazu0) = i + 3 * i Then PutTeki1_1_Arm_L_V1_Val0_0_0(Kazu0, i)

    End Sub
    ''' <summary>
    ''' Launches slot i when the enemy's counter equals 5 * i. For example, slot 3 fires on count
    ''' 15.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_Arm_L_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        If ch_Teki1_1_Arm_L_V1_Val0_0_0_cnt(Kazu0) = 5 * i Then PutTeki1_1_Arm_L_V1_Val0_0_0(Kazu0, i)

    End Sub
    ''' <summary>
    ''' Called once per tick for one enemy index. It advances that enemy's counter and, for
    ''' m_Back_No 5 and indices 44 to 47, fires whichever slots are scheduled for the new count.
    ''' </summary>
    Private Sub SetTeki1_1_Arm_L_V1_Val0_0_0(ByVal Kazu0 As Integer)

        ' The counter is incremented before the schedule checks, so the first call after Init or a
        ' wrap tests count 1.
        ch_Teki1_1_Arm_L_V1_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 5 Then
            If Kazu0 >= 44 And Kazu0 <= 47 Then
                Dim Kazu1 As Integer
                For Kazu1 = 0 To ch_Teki1_1_Arm_L_V1_Val0_0_0_MAX
                    ' Every slot is offered the current count, but Put ignores slots that are
                    ' still active, so a scheduled launch is skipped if its slot has not yet been
                    ' retired.
                    SetPtn5Teki1_1_Arm_L_V1_Val0_0_0(Kazu0, Kazu1)
                Next Kazu1
                ' The wrap happens after the schedule checks, so at count 95 slot 19 (5 * 19)
                ' still fires before the counter returns to 0. Slots above 19 can never match
                ' because the count does not go past 95.
                If ch_Teki1_1_Arm_L_V1_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_Arm_L_V1_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If


    End Sub
    ''' <summary>
    ''' Advances every active left-arm projectile of every enemy index, retires those that leave the
    ''' bounded field, and sets the player hit flag when one falls inside the player's hit box.
    ''' </summary>
    Private Sub MoveTeki1_1_Arm_L_V1_Val0_0_0()

        Dim Kazu1 As Integer
        Dim Kazu0 As Integer

        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To ch_Teki1_1_Arm_L_V1_Val0_0_0_MAX
                If ch_Teki1_1_Arm_L_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                    ' Motion is polar: with a heading of Math.PI / 2, x is unchanged and y grows
                    ' by 9 on each call.
                    ch_Teki1_1_Arm_L_V1_Val0_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_Arm_L_V1_Val0_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_Arm_L_V1_Val0_0_0_dr(Kazu0, Kazu1))
                    ch_Teki1_1_Arm_L_V1_Val0_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_Arm_L_V1_Val0_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_Arm_L_V1_Val0_0_0_dr(Kazu0, Kazu1))
                    ' The retire bounds reach 130 pixels beyond WG and B270 + WG horizontally, and
                    ' 60 pixels beyond 0 and B480 vertically, so a projectile is retired only once
                    ' it is clear of that area.
                    If ch_Teki1_1_Arm_L_V1_Val0_0_0_x(Kazu0, Kazu1) <= -130 + WG Or
                       ch_Teki1_1_Arm_L_V1_Val0_0_0_x(Kazu0, Kazu1) >= B270 + WG + 130 Or
                       ch_Teki1_1_Arm_L_V1_Val0_0_0_y(Kazu0, Kazu1) <= -60 Or
                       ch_Teki1_1_Arm_L_V1_Val0_0_0_y(Kazu0, Kazu1) >= B480 + 60 Then
                        ' The retiring values match those used by Init, so a retired slot looks
                        ' the same as a slot that has never been used.
                        ch_Teki1_1_Arm_L_V1_Val0_0_0_x(Kazu0, Kazu1) = B270 + 2550
                        ch_Teki1_1_Arm_L_V1_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                        ch_Teki1_1_Arm_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_Arm_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_Arm_L_V1_Val0_0_0_active(Kazu0, Kazu1) = 0
                    End If
                    ' The hit test still runs on this pass even if the slot was just retired
                    ' above, using its parked position.
                    If ch_Teki1_1_Arm_L_V1_Val0_0_0_x(Kazu0, Kazu1) > 0 Then
                        ' The hit test runs if either ch_Jiki1_1_Active is 1 or ch_Jiki1_1_BonBon
                        ' is still 0.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then

                            ' The hit box is offset from the player's Px and Py: x from Px + 20 to
                            ' Px + 50 and y from Py + 30 to Py + 70, inclusive. For example, with
                            ' Px = 100 and Py = 200, a projectile at (130, 250) hits.
                            If ch_Teki1_1_Arm_L_V1_Val0_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Arm_L_V1_Val0_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_Arm_L_V1_Val0_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Arm_L_V1_Val0_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then
                                    ' A hit only sets the player flag; the projectile stays active
                                    ' and keeps moving.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If

                        End If
                    End If
                End If
            Next Kazu1
        Next Kazu0

    End Sub
    ''' <summary>
    ''' Draws the active left-arm projectiles for indices 44 to 47, only when m_Back_No is 5,
    ''' matching the only range that Put places.
    ''' </summary>
    Private Sub DrawTeki1_1_Arm_L_V1_Val0_0_0(ByVal CanvasWork As Bitmap)

        If m_Back_No = 5 Then
            For Kazu0 As Integer = 44 To 47
                For Kazu1 As Integer = 0 To ch_Teki1_1_Arm_L_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Arm_L_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

                        Dim g As Graphics
                        Dim mat As New System.Drawing.Drawing2D.Matrix()
                        ' The rotation uses the same -90 degree offset as the projectile draw
                        ' above, pivoting on the projectile's (x, y).
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_Arm_L_V1_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_Arm_L_V1_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Arm_L_V1_Val0_0_0_y(Kazu0, Kazu1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        ' The 34 by 42 sprite is centred on (x, y) with offsets of 17 and 21.
                        g.DrawImage(PicSt5_Szak2_Robo0_12_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Arm_L_V1_Val0_0_0_x(Kazu0, Kazu1) - 17, ch_Teki1_1_Arm_L_V1_Val0_0_0_y(Kazu0, Kazu1) - 21), New Size(34, 42)), New Rectangle(New Point(0, 0), New Size(34, 42)), GraphicsUnit.Pixel)
                        ' The Graphics and the Matrix are released for each slot, just as in the
                        ' projectile draw.
                        g.Dispose()
                        mat.Dispose()

                    End If
                Next Kazu1
            Next Kazu0
        End If

    End Sub
#End Region

End Class
