' Draws the active rotated sprites stored in the ch_Teki1_1_BW_V2_Val1_0_0 arrays onto a work
' bitmap, and resets the parallel ch_Teki1_1_BW_V2_Val2_0_0 arrays to a default state. The arrays
' are indexed (i, j), and each entry carries its own position, angle and active flag. The draw
' routine picks a fixed set of i rows, and a sprite image for each row range, according to
' m_Back_No. It then renders every active j slot in those rows, each rotated about its own (x, y).
' The init routine zeroes every slot and clears the active flag.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Renders every entry whose active flag is exactly 1. It draws in ascending i and then
    ''' ascending j, so later rows paint over earlier ones where they overlap. In each m_Back_No
    ''' block, row 56 is drawn last. Any m_Back_No value other than 1 to 5 draws nothing. The arrays
    ''' must accept first indexes up to 56 and second indexes up to ch_Teki1_1_BW_V2_Val1_0_0_MAX,
    ''' or an IndexOutOfRangeException is thrown.
    ''' </summary>
    Private Sub DrawTeki1_1_BW_V2_Val1_0_0(CanvasWork As Bitmap)

        ' Both objects are created again and disposed for each drawn entry, so each entry starts
        ' with a fresh transform and one rotation never carries over to the next sprite.
        Dim g As Graphics
        Dim matrix As System.Drawing.Drawing2D.Matrix

        ' The m_Back_No blocks are separate If statements, but only the block that equals the
        ' current value runs its loops.
        If m_Back_No = 1 Then

            ' For m_Back_No 1, rows 43 to 47 all share one 16x44 image.
            For i As Integer = 43 To 47

                For j As Integer = 0 To ch_Teki1_1_BW_V2_Val1_0_0_MAX

                    If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then

                        ' RotateAt converts dr from radians to degrees, subtracts 90, and rotates
                        ' about the entry's own (x, y). For example, dr = PI/2 gives -90 + 90 = 0
                        ' degrees, so the image is drawn upright, while dr = 0 gives -90 degrees.
                        ' CInt rounds the angle to whole degrees, so dr = 0.01 gives -89.43, which
                        ' becomes -89.
                        matrix = New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180 / PI), New System.Drawing.Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j), ch_Teki1_1_BW_V2_Val1_0_0_y(i, j)))
                        ' Graphics.FromImage draws straight into CanvasWork, and disposing this
                        ' Graphics afterwards leaves the bitmap's pixels in place.
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix

                        If i >= 43 And i <= 47 Then
                            ' The destination rectangle starts at (x - 8, y - 22) and is 16x44,
                            ' which centres the sprite on (x, y), the same point used for the
                            ' rotation. The sprite therefore spins about its own middle. The
                            ' source rectangle takes only the top-left 16x44 pixels of the image,
                            ' at 1:1 scale.
                            g.DrawImage(PicSt1_Bzak1_3_Val03.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 8, ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 22), New Size(16, 44)), New Rectangle(0, 0, 16, 44), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        matrix.Dispose()

                    End If

                Next

            Next


            ' Row 56 is drawn on its own in each block, with an image specific to that m_Back_No.
            ' It comes after the other rows, so it appears on top of them.
            For i As Integer = 56 To 56

                For j As Integer = 0 To ch_Teki1_1_BW_V2_Val1_0_0_MAX

                    If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then

                        matrix = New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180 / PI), New System.Drawing.Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j), ch_Teki1_1_BW_V2_Val1_0_0_y(i, j)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix

                        ' The destination is 20x50, offset by -10 and -25, so it is again centred
                        ' on the rotation point. Every other DrawImage in this routine subtracts
                        ' half its width and half its height in the same way.
                        g.DrawImage(PicBoss01_Val06.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 10, ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 25), New Size(20, 50)), New Rectangle(0, 0, 20, 50), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()

                    End If

                Next

            Next

        End If


        If m_Back_No = 2 Then

            ' For m_Back_No 2, rows 28 to 33 use one 20x46 image.
            For i As Integer = 28 To 33

                For j As Integer = 0 To ch_Teki1_1_BW_V2_Val1_0_0_MAX

                    If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then

                        matrix = New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180 / PI), New System.Drawing.Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j), ch_Teki1_1_BW_V2_Val1_0_0_y(i, j)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix

                        g.DrawImage(PicSt2_Bzak1_2_Val01.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 10, ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 23), New Size(20, 46)), New Rectangle(0, 0, 20, 46), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()

                    End If

                Next

            Next

            For i As Integer = 56 To 56

                For j As Integer = 0 To ch_Teki1_1_BW_V2_Val1_0_0_MAX

                    If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then

                        matrix = New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180 / PI), New System.Drawing.Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j), ch_Teki1_1_BW_V2_Val1_0_0_y(i, j)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix

                        g.DrawImage(PicBoss02_Val09.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 10, ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 25), New Size(20, 50)), New Rectangle(0, 0, 20, 50), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()

                    End If

                Next

            Next

        End If

        If m_Back_No = 3 Then

            ' For m_Back_No 3, three separate loops cover rows 20 to 25, row 39 and row 56, each
            ' with its own image and size.
            For i As Integer = 20 To 25

                For j As Integer = 0 To ch_Teki1_1_BW_V2_Val1_0_0_MAX

                    If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then

                        matrix = New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180 / PI), New System.Drawing.Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j), ch_Teki1_1_BW_V2_Val1_0_0_y(i, j)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix

                        g.DrawImage(PicSt3_Bzak0_8_Val00.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 7, ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 20), New Size(14, 40)), New Rectangle(0, 0, 14, 40), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()

                    End If

                Next

            Next

            For i As Integer = 39 To 39

                For j As Integer = 0 To ch_Teki1_1_BW_V2_Val1_0_0_MAX

                    If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then

                        matrix = New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180 / PI), New System.Drawing.Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j), ch_Teki1_1_BW_V2_Val1_0_0_y(i, j)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix

                        g.DrawImage(PicSt3_Bzak1_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 9, ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 23), New Size(18, 46)), New Rectangle(0, 0, 18, 46), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()

                    End If

                Next

            Next

            For i As Integer = 56 To 56

                For j As Integer = 0 To ch_Teki1_1_BW_V2_Val1_0_0_MAX

                    If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then

                        matrix = New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180 / PI), New System.Drawing.Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j), ch_Teki1_1_BW_V2_Val1_0_0_y(i, j)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix

                        g.DrawImage(PicBoss03_Val09.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 10, ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 23), New Size(20, 46)), New Rectangle(0, 0, 20, 46), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()

                    End If

                Next

            Next

        End If


        If m_Back_No = 4 Then

            ' For m_Back_No 4, rows 28 to 39 are split into three groups of four: 28 to 31, 32 to
            ' 35 and 36 to 39. The ranges do not overlap, so each active entry gets exactly one
            ' image.
            For i As Integer = 28 To 39

                For j As Integer = 0 To ch_Teki1_1_BW_V2_Val1_0_0_MAX

                    If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then

                        matrix = New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180 / PI), New System.Drawing.Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j), ch_Teki1_1_BW_V2_Val1_0_0_y(i, j)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix

                        If i >= 28 And i <= 31 Then
                            ' Rows 28 to 31 draw a 22x52 image, centred at (x - 11, y - 26).
                            g.DrawImage(PicSt4_Szak7_Hou0_6_Val01.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 11, ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 26), New Size(22, 52)), New Rectangle(0, 0, 22, 52), GraphicsUnit.Pixel)
                        End If

                        If i >= 32 And i <= 35 Then
                            ' Rows 32 to 35 use a wider 24x54 image, so the offsets grow to -12
                            ' and -27 to keep it centred.
                            g.DrawImage(PicSt4_Szak6_Robo0_7_Val02.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 12, ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 27), New Size(24, 54)), New Rectangle(0, 0, 24, 54), GraphicsUnit.Pixel)
                        End If

                        If i >= 36 And i <= 39 Then
                            ' Rows 36 to 39 use a narrow 14x52 image, so the horizontal offset is
                            ' only -7.
                            g.DrawImage(PicSt4_Szak7_Robo0_7_Val02.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 7, ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 26), New Size(14, 52)), New Rectangle(0, 0, 14, 52), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        matrix.Dispose()

                    End If

                Next

            Next

            For i As Integer = 56 To 56

                For j As Integer = 0 To ch_Teki1_1_BW_V2_Val1_0_0_MAX

                    If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then

                        matrix = New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180 / PI), New System.Drawing.Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j), ch_Teki1_1_BW_V2_Val1_0_0_y(i, j)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix

                        g.DrawImage(PicBoss04_Val09.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 10, ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 24), New Size(20, 48)), New Rectangle(0, 0, 20, 48), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()

                    End If

                Next

            Next

        End If


        If m_Back_No = 5 Then

            ' For m_Back_No 5, four loops run in turn: rows 13 to 15, rows 26 to 35 (split by
            ' image), rows 44 to 47, and finally row 56.
            For i As Integer = 13 To 15

                For j As Integer = 0 To ch_Teki1_1_BW_V2_Val1_0_0_MAX

                    If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then

                        matrix = New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180 / PI), New System.Drawing.Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j), ch_Teki1_1_BW_V2_Val1_0_0_y(i, j)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix

                        g.DrawImage(PicSt5_Szak1_Robo0_8_Val02.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 9, ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 23), New Size(18, 46)), New Rectangle(0, 0, 18, 46), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()

                    End If

                Next

            Next

            For i As Integer = 26 To 35

                For j As Integer = 0 To ch_Teki1_1_BW_V2_Val1_0_0_MAX

                    If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then

                        matrix = New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180 / PI), New System.Drawing.Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j), ch_Teki1_1_BW_V2_Val1_0_0_y(i, j)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix

                        ' Rows 26 to 29 draw a 16x42 image. Rows 30 to 35 draw a 16x40 image with
                        ' a vertical offset one pixel smaller, so both stay centred on (x, y).
                        If i >= 26 And i <= 29 Then
                            g.DrawImage(PicSt5_Tzak2_Sfs0_4_Val00.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 8, ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 21), New Size(16, 42)), New Rectangle(0, 0, 16, 42), GraphicsUnit.Pixel)
                        End If

                        If i >= 30 And i <= 35 Then
                            g.DrawImage(PicSt5_Tzak2_Sfs1_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 8, ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 20), New Size(16, 40)), New Rectangle(0, 0, 16, 40), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        matrix.Dispose()


                    End If

                Next

            Next

            For i As Integer = 44 To 47

                For j As Integer = 0 To ch_Teki1_1_BW_V2_Val1_0_0_MAX

                    If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then

                        matrix = New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180 / PI), New System.Drawing.Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j), ch_Teki1_1_BW_V2_Val1_0_0_y(i, j)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix

                        g.DrawImage(PicSt5_Szak2_Robo0_8_Val01.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 10, ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 26), New Size(20, 52)), New Rectangle(0, 0, 20, 52), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()

                    End If

                Next

            Next

            For i As Integer = 56 To 56

                For j As Integer = 0 To ch_Teki1_1_BW_V2_Val1_0_0_MAX

                    If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then

                        matrix = New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) * 180 / PI), New System.Drawing.Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j), ch_Teki1_1_BW_V2_Val1_0_0_y(i, j)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix

                        ' At 22x58, this is the largest sprite in the routine, centred with
                        ' offsets of -11 and -29.
                        g.DrawImage(PicBoss05_Val09.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) - 11, ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) - 29), New Size(22, 58)), New Rectangle(0, 0, 22, 58), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()

                    End If

                Next

            Next

        End If

    End Sub

    ''' <summary>
    ''' Returns every Val2 slot to a single default: a fixed start position, zero motion, zero
    ''' angle, zeroed counters and active = 0. The outer bound is ch_Teki1_1_MAX rather than a fixed
    ''' row set, so this clears every row, not only the rows a draw routine selects. Run it before
    ''' the slots are used, since it overwrites any entry in flight.
    ''' </summary>
    Private Sub InitTeki1_1_BW_V2_Val2_0_0()

        For i As Integer = 0 To ch_Teki1_1_MAX

            For j As Integer = 0 To ch_Teki1_1_BW_V2_Val2_0_0_MAX

                ' Every slot starts at the same x, 2550 beyond B270. Because all slots share one
                ' start point, a slot's position only differs once other code moves it.
                ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) = B270 + 2550
                ' With Option Strict Off, / performs floating division, and the result is
                ' converted to the array's element type on assignment. For example, a B480 of 490
                ' gives 240.
                ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) = (B480 - 10) / 2	'砲台の中心座標
                ' Velocity (dx, dy), the angle dr and drt all start at 0. In the draw routine's
                ' formula, a dr of 0 means a -90 degree rotation.
                ch_Teki1_1_BW_V2_Val2_0_0_dx(i, j) = 0
                ch_Teki1_1_BW_V2_Val2_0_0_dy(i, j) = 0
                ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = 0
                ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                ' The counters and flags acnt, stf, bonbon and bonbon_cnt are cleared, so each
                ' slot restarts from zero whatever state it was left in.
                ch_Teki1_1_BW_V2_Val2_0_0_acnt(i, j) = 0
                ch_Teki1_1_BW_V2_Val2_0_0_stf(i, j) = 0
                ch_Teki1_1_BW_V2_Val2_0_0_bonbon(i, j) = 0
                ch_Teki1_1_BW_V2_Val2_0_0_bonbon_cnt(i, j) = 0
                ' With active at 0, a draw loop that tests for active = 1, like the one above,
                ' skips the slot until other code sets the flag to 1.
                ch_Teki1_1_BW_V2_Val2_0_0_active(i, j) = 0

            Next


            ' The per-row counter is reset once for each i, after all of that row's j slots are
            ' cleared.
            ch_Teki1_1_BW_V2_Val2_0_0_cnt(i) = 0

        Next

    End Sub



End Class
