' Draws the active entries of the ch_Teki1_1_Hou_C_V1_Val0_0_0 arrays onto a bitmap supplied by
' the caller, and resets the ch_Teki1_1_Hou_L_V1_Val0_0_0 arrays to a fixed starting state. The
' draw method branches on m_Back_No from 1 to 5. Each branch walks fixed ranges of the first index
' and every second index up to the _MAX bound. For each entry whose active flag is 1, it rotates
' about the entry's x and y and draws a fixed image centred there. The position, angle and flag
' arrays are shared Form1 state that this file only reads when drawing, and only writes in the
' reset method.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws onto CanvasWork in place and returns nothing. Values of m_Back_No outside 1 to 5 draw
    ''' nothing at all. Each drawn entry gets its own Graphics and Matrix, both disposed before the
    ''' next entry, so no transform carries over from one entry to the next.
    ''' </summary>
    Private Sub DrawTeki1_1_Hou_C_V1_Val0_0_0(ByVal CanvasWork As Bitmap)
        Dim g As Graphics
        Dim myMatrix As System.Drawing.Drawing2D.Matrix

        ' For 1, indices 16 to 27 use one image and 37 to 42 use another. Active entries at any
        ' other first index, such as 0 to 15 or 28 to 36, are not drawn in this case.
        If m_Back_No = 1 Then
            Dim i1 As Integer
            Dim j1 As Integer

            For i1 = 16 To 27
                ' The For bound is inclusive, so the arrays need at least MAX + 1 slots in the
                ' second dimension and at least 43 in the first for this branch.
                For j1 = 0 To ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX
                    ' Only the exact value 1 counts as active, and any other value skips the
                    ' entry.
                    If ch_Teki1_1_Hou_C_V1_Val0_0_0_active(i1, j1) = 1 Then
                        myMatrix = New System.Drawing.Drawing2D.Matrix()
                        ' dr is in radians and is turned into degrees, minus 90. For example, dr =
                        ' π/2 gives 90 - 90 = 0, so the image is drawn unrotated, and dr = 0 gives
                        ' -90. CInt rounds the angle and the pivot to whole numbers, so the
                        ' rotation moves in 1-degree steps.
                        myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(i1, j1) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1)), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = myMatrix
                        ' This test matches the loop range, so every active entry the loop reaches
                        ' is drawn.
                        If i1 >= 16 And i1 <= 27 Then
                            ' The destination rectangle is centred on the pivot by subtracting
                            ' half the 48x50 size. With x = 100 and y = 200 it starts at (76,
                            ' 175), so its centre is (100, 200) and the image spins about its own
                            ' middle. The source rectangle takes the image's top-left 48x50
                            ' pixels.
                            g.DrawImage(Me.PicSzak2_Hou0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1) - 24), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1) - 25)), New Size(48, 50)), New Rectangle(New Point(0, 0), New Size(48, 50)), GraphicsUnit.Pixel)
                        End If
                        ' The Graphics is disposed before the Matrix that was assigned to its
                        ' Transform.
                        g.Dispose()
                        myMatrix.Dispose()
                    End If
                Next j1
            Next i1


            ' Second group for case 1: a 38x40 image centred by offsets of 19 and 20.
            For i1 = 37 To 42
                For j1 = 0 To ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Hou_C_V1_Val0_0_0_active(i1, j1) = 1 Then
                        myMatrix = New System.Drawing.Drawing2D.Matrix()
                        myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(i1, j1) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1)), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = myMatrix
                        If i1 >= 37 And i1 <= 42 Then
                            g.DrawImage(Me.PicSt1_Bzak0_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1) - 19), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1) - 20)), New Size(38, 40)), New Rectangle(New Point(0, 0), New Size(38, 40)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        myMatrix.Dispose()
                    End If
                Next j1
            Next i1
        End If

        ' For 2, both ranges, 20 to 27 and 34 to 42, draw the same 34x48 image centred at (x - 17,
        ' y - 24). Indices 28 to 33 are skipped.
        If m_Back_No = 2 Then
            Dim i1 As Integer
            Dim j1 As Integer

            For i1 = 20 To 27
                For j1 = 0 To ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Hou_C_V1_Val0_0_0_active(i1, j1) = 1 Then
                        myMatrix = New System.Drawing.Drawing2D.Matrix()
                        myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(i1, j1) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1)), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = myMatrix
                        If i1 >= 20 And i1 <= 27 Then
                            g.DrawImage(Me.PicSzak3_Hou0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1) - 17), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1) - 24)), New Size(34, 48)), New Rectangle(New Point(0, 0), New Size(34, 48)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        myMatrix.Dispose()
                    End If
                Next j1
            Next i1


            For i1 = 34 To 42
                For j1 = 0 To ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Hou_C_V1_Val0_0_0_active(i1, j1) = 1 Then
                        myMatrix = New System.Drawing.Drawing2D.Matrix()
                        myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(i1, j1) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1)), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = myMatrix
                        If i1 >= 34 And i1 <= 42 Then
                            g.DrawImage(Me.PicSzak3_Hou0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1) - 17), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1) - 24)), New Size(34, 48)), New Rectangle(New Point(0, 0), New Size(34, 48)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        myMatrix.Dispose()
                    End If
                Next j1
            Next i1
        End If

        ' For 3, the first loop covers 0 to 38 and splits it into three groups. Entries 0 to 9 and
        ' 26 to 29 get a 42x46 image, 10 to 25 get a 62x62 image, and 30 to 38 get a 38x40 image.
        ' The ranges do not overlap, so each entry draws exactly one image.
        If m_Back_No = 3 Then
            Dim i1 As Integer
            Dim j1 As Integer

            For i1 = 0 To 38
                For j1 = 0 To ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Hou_C_V1_Val0_0_0_active(i1, j1) = 1 Then
                        myMatrix = New System.Drawing.Drawing2D.Matrix()
                        myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(i1, j1) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1)), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = myMatrix
                        ' The two ranges joined by Or share one image, even though 10 to 25 lies
                        ' between them.
                        If (i1 >= 0 And i1 <= 9) Or (i1 >= 26 And i1 <= 29) Then
                            g.DrawImage(Me.PicSt3_Szak6_Hou0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1) - 21), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1) - 23)), New Size(42, 46)), New Rectangle(New Point(0, 0), New Size(42, 46)), GraphicsUnit.Pixel)
                        End If
                        If i1 >= 10 And i1 <= 25 Then
                            ' A 62x62 image offset by 31 both ways, so its centre sits on the
                            ' rotation pivot.
                            g.DrawImage(Me.PicSt3_Bzak0_11_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1) - 31), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1) - 31)), New Size(62, 62)), New Rectangle(New Point(0, 0), New Size(62, 62)), GraphicsUnit.Pixel)
                        End If
                        If (i1 >= 30 And i1 <= 38) Then
                            g.DrawImage(Me.PicSt3_Szak4_Hou0_4_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1) - 19), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1) - 20)), New Size(38, 40)), New Rectangle(New Point(0, 0), New Size(38, 40)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        myMatrix.Dispose()
                    End If
                Next j1
            Next i1


            ' Index 39 belongs to neither loop in case 3, so it is never drawn here. Entries 40 to
            ' 45 use a 56x58 image centred by 28 and 29.
            For i1 = 40 To 45
                For j1 = 0 To ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Hou_C_V1_Val0_0_0_active(i1, j1) = 1 Then
                        myMatrix = New System.Drawing.Drawing2D.Matrix()
                        myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(i1, j1) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1)), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = myMatrix
                        If i1 >= 40 And i1 <= 45 Then
                            g.DrawImage(Me.PicSt3_Tzak1_Hou0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1) - 28), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1) - 29)), New Size(56, 58)), New Rectangle(New Point(0, 0), New Size(56, 58)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        myMatrix.Dispose()
                    End If
                Next j1
            Next i1
        End If

        ' For 4, there is no inner range test, because each loop draws a single image for its
        ' whole range. Entries 4 to 6 get a 48x48 image, and 28 to 31 get a 74x72 image centred by
        ' 37 and 36.
        If m_Back_No = 4 Then
            Dim i1 As Integer
            Dim j1 As Integer

            For i1 = 4 To 6
                For j1 = 0 To ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Hou_C_V1_Val0_0_0_active(i1, j1) = 1 Then
                        myMatrix = New System.Drawing.Drawing2D.Matrix()
                        myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(i1, j1) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1)), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = myMatrix
                        g.DrawImage(Me.PicSt4_Szak5_Hou0_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1) - 24), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1) - 24)), New Size(48, 48)), New Rectangle(New Point(0, 0), New Size(48, 48)), GraphicsUnit.Pixel)
                        g.Dispose()
                        myMatrix.Dispose()
                    End If
                Next j1
            Next i1


            For i1 = 28 To 31
                For j1 = 0 To ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Hou_C_V1_Val0_0_0_active(i1, j1) = 1 Then
                        myMatrix = New System.Drawing.Drawing2D.Matrix()
                        myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(i1, j1) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1)), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = myMatrix
                        g.DrawImage(Me.PicSt4_Szak7_Hou0_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1) - 37), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1) - 36)), New Size(74, 72)), New Rectangle(New Point(0, 0), New Size(74, 72)), GraphicsUnit.Pixel)
                        g.Dispose()
                        myMatrix.Dispose()
                    End If
                Next j1
            Next i1
        End If


        ' For 5, every active entry from 4 to 12 draws one centred 40x48 image. Entries 4 to 6
        ' also draw two extra copies first, so the centred copy is painted last.
        If m_Back_No = 5 Then
            Dim i1 As Integer
            Dim j1 As Integer

            For i1 = 4 To 12
                For j1 = 0 To ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Hou_C_V1_Val0_0_0_active(i1, j1) = 1 Then
                        myMatrix = New System.Drawing.Drawing2D.Matrix()
                        myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(i1, j1) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1)), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = myMatrix
                        If i1 >= 4 And i1 <= 6 Then
                            ' The left copy starts at x - 60, y - 43, so its centre is (x - 40, y
                            ' - 19). The right copy starts at x + 20 with the same y. Together
                            ' with the centre copy spanning x - 20 to x + 20, the three sit side
                            ' by side 40 pixels apart, with the outer two raised 19 pixels. All
                            ' three share the rotation about (x, y), so they turn as one group.
                            g.DrawImage(Me.PicSt5_Szak1_Hou0_3_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1) - 20 - 20 - 20), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1) - 24 - 19)), New Size(40, 48)), New Rectangle(New Point(0, 0), New Size(40, 48)), GraphicsUnit.Pixel)
                            g.DrawImage(Me.PicSt5_Szak1_Hou0_3_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1) - 20 + 20 + 20), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1) - 24 - 19)), New Size(40, 48)), New Rectangle(New Point(0, 0), New Size(40, 48)), GraphicsUnit.Pixel)
                        End If
                        If i1 >= 4 And i1 <= 12 Then
                            ' This range includes 4 to 6, so those entries end up with three
                            ' copies and the others with one.
                            g.DrawImage(Me.PicSt5_Szak1_Hou0_3_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i1, j1) - 20), CInt(ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i1, j1) - 24)), New Size(40, 48)), New Rectangle(New Point(0, 0), New Size(40, 48)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        myMatrix.Dispose()
                    End If
                Next j1
            Next i1
        End If

    End Sub


    ''' <summary>
    ''' Resets every slot, for i1 from 0 to ch_Teki1_1_MAX and j1 from 0 to
    ''' ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX, both bounds inclusive. Each slot is parked at one shared
    ''' position with all motion, angle, counters and flags set to zero.
    ''' </summary>
    Private Sub InitTeki1_1_Hou_L_V1_Val0_0_0()
        Dim i1 As Integer
        Dim j1 As Integer

        For i1 = 0 To ch_Teki1_1_MAX
            For j1 = 0 To ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX
                ' Every entry starts at the same x, 2550 beyond B270, so all slots begin stacked
                ' at one point.
                ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, j1) = B270 + 2550
                ' The / operator does floating-point division. Under Option Strict Off, the result
                ' is converted implicitly to the element type of the y array.
                ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, j1) = (B480 - 10) / 2
                ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(i1, j1) = 0
                ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(i1, j1) = 0
                ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(i1, j1) = 0
                ch_Teki1_1_Hou_L_V1_Val0_0_0_drt(i1, j1) = 0
                ch_Teki1_1_Hou_L_V1_Val0_0_0_acnt(i1, j1) = 0
                ch_Teki1_1_Hou_L_V1_Val0_0_0_stf(i1, j1) = 0
                ch_Teki1_1_Hou_L_V1_Val0_0_0_bonbon(i1, j1) = 0
                ch_Teki1_1_Hou_L_V1_Val0_0_0_bonbon_cnt(i1, j1) = 0
                ' Setting active to 0 marks the entry unused under the same = 1 test this file
                ' applies when drawing its own arrays.
                ch_Teki1_1_Hou_L_V1_Val0_0_0_active(i1, j1) = 0
            Next j1
            ' The count array has one dimension indexed only by i1, so it is cleared once per row,
            ' after all of that row's slots.
            ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(i1) = 0
        Next i1

    End Sub

End Class
