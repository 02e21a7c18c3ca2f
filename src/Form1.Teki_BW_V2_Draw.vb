' Draws the active enemy sprites of one enemy group onto a work bitmap, choosing the slot rows to
' draw and the sprite image for each from the current background number m_Back_No. The shared
' arrays ch_Teki1_1_BW_V2_Val0_0_0_active, _x, _y and _dr hold, for each row d and slot e, an on
' flag, a centre position and a heading in radians; they are filled elsewhere and only read here.
' Each active slot gets its own Graphics and rotation matrix. Its sprite is rotated about its
' centre by the heading minus 90 degrees, drawn at 1:1 scale, and both objects are disposed before
' the next slot. Within each background the loops run in a fixed order, and row 56, the boss row,
' is drawn last so it lands on top.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Draws into CanvasWork in place and returns nothing. Nothing is drawn when m_Back_No is
    ''' outside 1 to 5, because each background block tests for one exact value. The four arrays
    ''' must accept row index 56 and slot index ch_Teki1_1_BW_V2_Val0_0_0_MAX, or the loops throw
    ''' IndexOutOfRangeException. CInt throws OverflowException if a heading or position is NaN or
    ''' beyond Integer range, and DrawImage throws if a referenced picture box has no Image.
    ''' </summary>
    Private Sub DrawTeki1_1_BW_V2_Val0_0_0(ByVal CanvasWork As Bitmap)

        ' One Graphics is made for each sprite, so the transform set on it never carries over to
        ' the next sprite.
        Dim g As Graphics
        ' The matrix is rebuilt for each sprite because RotateAt multiplies onto whatever the
        ' matrix already holds; a new identity matrix gives each sprite only its own angle.
        Dim mat As Drawing2D.Matrix

        '------------------------------------------
        '●背景No1

        If Me.m_Back_No = 1 Then

            ' Background 1 draws rows 16 to 19, 28 to 33, 43 to 46 and the boss row 56; any other
            ' row is skipped even if its slots are active.
            For d As Integer = 16 To 19

                ' Slots run from 0 up to and including ch_Teki1_1_BW_V2_Val0_0_0_MAX, so the
                ' arrays need MAX + 1 columns. Because e increases, later slots paint over earlier
                ' ones where they overlap.
                For e As Integer = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    ' Only the value 1 marks a slot for drawing; any other value, such as 0,
                    ' leaves it out.
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(d, e) = 1 Then

                        mat = New Drawing2D.Matrix()
                        ' The heading dr is in radians. Multiplying by 180/π gives degrees, and
                        ' subtracting 90 means a heading of π/2 draws the sprite unrotated.
                        ' Example: dr = π gives 180 - 90 = 90 degrees, a quarter turn clockwise on
                        ' the y-down bitmap, and dr = 0 gives -90. CInt rounds the angle to whole
                        ' degrees with banker's rounding. The pivot is the sprite centre, rounded
                        ' the same way.
                        mat.RotateAt(CInt(ch_Teki1_1_BW_V2_Val0_0_0_dr(d, e) * 180.0# / Math.PI + -90.0#), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))))

                        ' Graphics.FromImage draws straight into CanvasWork's pixels; a bitmap
                        ' with an indexed pixel format would make this call throw.
                        g = Graphics.FromImage(CanvasWork)
                        ' With the transform set, the DrawImage rectangle is given in unrotated
                        ' canvas coordinates and then turned about the pivot. It is shifted by
                        ' half its size, -9 and -24 for an 18×48 sprite, so for x = 100 and y =
                        ' 200 it spans 91 to 109 by 176 to 224 and is centred on the pivot. The
                        ' source rectangle takes the top-left 18×48 pixels of the image at the
                        ' same size, so no scaling happens.
                        g.Transform = mat
                        '■キャラ４A描画（敵キャラが消された場合は「キャラを描画Without消」）
                        g.DrawImage(PicSzak2_Hou0_4_Val00.Image, New Rectangle(New Point(CInt(-9 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-24 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
                        ' The Graphics is disposed for each sprite so its native GDI+ object is
                        ' released at once; the sprite is already in CanvasWork by this point.
                        g.Dispose()
                        ' Releases the matrix's native GDI+ object now that the drawing with it is
                        ' done.
                        mat.Dispose()

                    End If
                Next

            Next

            ' Rows 28 to 33 are drawn after rows 16 to 19, so they cover those sprites where the
            ' two overlap.
            For d As Integer = 28 To 33

                For e As Integer = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(d, e) = 1 Then

                        mat = New Drawing2D.Matrix()
                        mat.RotateAt(CInt(ch_Teki1_1_BW_V2_Val0_0_0_dr(d, e) * 180.0# / Math.PI + -90.0#), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat

                        ' This range test matches the loop bounds exactly, so every active slot in
                        ' rows 28 to 33 is drawn with PicSzak2_Val02 at 20×44, offset -10 and -22
                        ' to centre it.
                        If 28 <= d And d <= 33 Then
                            '■キャラ５A描画（敵キャラが消された場合は「キャラを描画Without消」）
                            g.DrawImage(PicSzak2_Val02.Image, New Rectangle(New Point(CInt(-10 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-22 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(20, 44)), New Rectangle(New Point(0, 0), New Size(20, 44)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        mat.Dispose()

                    End If
                Next

            Next

            ' Rows 43 to 46 come after the earlier groups and so paint over them.
            For d As Integer = 43 To 46

                For e As Integer = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(d, e) = 1 Then

                        mat = New Drawing2D.Matrix()
                        mat.RotateAt(CInt(ch_Teki1_1_BW_V2_Val0_0_0_dr(d, e) * 180.0# / Math.PI + -90.0#), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat

                        ' The test again spans the whole loop range; the 18×48 image uses the same
                        ' -9 and -24 offsets as rows 16 to 19.
                        If 43 <= d And d <= 46 Then
                            '■キャラ６A描画（敵キャラが消された場合は「キャラを描画Without消」）
                            g.DrawImage(PicSt1_Bzak1_3_Val02.Image, New Rectangle(New Point(CInt(-9 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-24 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)

                        End If
                        g.Dispose()
                        mat.Dispose()

                    End If
                Next

            Next

            ' Row 56 is a one-row loop for the boss, drawn last in background 1 so it is painted
            ' over every other enemy. PicBoss01_Val05 is 20×48, centred with offsets -10 and -24.
            For d As Integer = 56 To 56

                For e As Integer = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(d, e) = 1 Then

                        mat = New Drawing2D.Matrix()
                        mat.RotateAt(CInt(ch_Teki1_1_BW_V2_Val0_0_0_dr(d, e) * 180.0# / Math.PI + -90.0#), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        '■敵キャラの描画（ボス01）
                        g.DrawImage(PicBoss01_Val05.Image, New Rectangle(New Point(CInt(-10 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-24 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(20, 48)), New Rectangle(New Point(0, 0), New Size(20, 48)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()

                    End If
                Next

            Next
        End If


        '------------------------------------------
        '●背景No2

        If Me.m_Back_No = 2 Then

            ' Background 2 starts with rows 0 to 7, using PicSzak3_Val05 at 20×44. Its later
            ' groups reuse the row numbers 28 to 33, 43 to 46 and 56 from background 1 but with
            ' other images, so a row number stands for a different sprite in each background.
            For d As Integer = 0 To 7

                For e As Integer = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(d, e) = 1 Then

                        mat = New Drawing2D.Matrix()
                        mat.RotateAt(CInt(ch_Teki1_1_BW_V2_Val0_0_0_dr(d, e) * 180.0# / Math.PI + -90.0#), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        '■キャラ５B描画（敵キャラが消された場合は「キャラを描画Without消」）
                        g.DrawImage(PicSzak3_Val05.Image, New Rectangle(New Point(CInt(-10 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-22 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(20, 44)), New Rectangle(New Point(0, 0), New Size(20, 44)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()

                    End If
                Next

            Next

            ' Rows 28 to 33 and the next group, rows 43 to 46, draw the same PicSt2_Bzak1_3_Val01
            ' image at 20×46, centred with offsets -10 and -23.
            For d As Integer = 28 To 33

                For e As Integer = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(d, e) = 1 Then

                        mat = New Drawing2D.Matrix()
                        mat.RotateAt(CInt(ch_Teki1_1_BW_V2_Val0_0_0_dr(d, e) * 180.0# / Math.PI + -90.0#), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        '■キャラ８B描画（敵キャラが消された場合は「キャラを描画Without消」）
                        g.DrawImage(PicSt2_Bzak1_3_Val01.Image, New Rectangle(New Point(CInt(-10 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-23 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(20, 46)), New Rectangle(New Point(0, 0), New Size(20, 46)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()

                    End If
                Next

            Next

            ' This is kept as a separate loop from rows 28 to 33, so all of those are painted
            ' before any of these even though the image is the same.
            For d As Integer = 43 To 46

                For e As Integer = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(d, e) = 1 Then

                        mat = New Drawing2D.Matrix()
                        mat.RotateAt(CInt(ch_Teki1_1_BW_V2_Val0_0_0_dr(d, e) * 180.0# / Math.PI + -90.0#), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        '■キャラ１B描画（敵キャラが消された場合は「キャラを描画Without消」）
                        g.DrawImage(PicSt2_Bzak1_3_Val01.Image, New Rectangle(New Point(CInt(-10 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-23 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(20, 46)), New Rectangle(New Point(0, 0), New Size(20, 46)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()

                    End If
                Next

            Next

            ' The background 2 boss image PicBoss02_Val08 is larger at 22×50, so the offsets
            ' become -11 and -25 to keep its centre on the pivot.
            For d As Integer = 56 To 56

                For e As Integer = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(d, e) = 1 Then

                        mat = New Drawing2D.Matrix()
                        mat.RotateAt(CInt(ch_Teki1_1_BW_V2_Val0_0_0_dr(d, e) * 180.0# / Math.PI + -90.0#), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        '■敵キャラの描画（ボス02）
                        g.DrawImage(PicBoss02_Val08.Image, New Rectangle(New Point(CInt(-11 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-25 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(22, 50)), New Rectangle(New Point(0, 0), New Size(22, 50)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()

                    End If
                Next

            Next
        End If


        '------------------------------------------
        '●背景No3

        If Me.m_Back_No = 3 Then

            ' Background 3 draws rows 6 to 9 with PicSt2_Bzak1_3_Val01, the same 20×46 image
            ' background 2 uses.
            For d As Integer = 6 To 9

                For e As Integer = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(d, e) = 1 Then

                        mat = New Drawing2D.Matrix()
                        mat.RotateAt(CInt(ch_Teki1_1_BW_V2_Val0_0_0_dr(d, e) * 180.0# / Math.PI + -90.0#), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        g.DrawImage(PicSt2_Bzak1_3_Val01.Image, New Rectangle(New Point(CInt(-10 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-23 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(20, 46)), New Rectangle(New Point(0, 0), New Size(20, 46)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()

                    End If
                Next

            Next

            ' One loop covers rows 16 to 45 and picks the image by sub-range inside it. Rows are
            ' therefore painted in increasing order whichever image they use.
            For d As Integer = 16 To 45

                For e As Integer = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(d, e) = 1 Then

                        mat = New Drawing2D.Matrix()
                        mat.RotateAt(CInt(ch_Teki1_1_BW_V2_Val0_0_0_dr(d, e) * 180.0# / Math.PI + -90.0#), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat

                        '■キャラ９B１描画（敵キャラが消された場合は「キャラを描画Without消」）
                        If (16 <= d) And (d <= 25) Then
                            ' Rows 16 to 25 use PicSt3_Bzak0_5_Val00 at 16×48, offset -8 and -24.
                            g.DrawImage(PicSt3_Bzak0_5_Val00.Image, New Rectangle(New Point(CInt(-8 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-24 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(16, 48)), New Rectangle(New Point(0, 0), New Size(16, 48)), GraphicsUnit.Pixel)
                        End If
                        ' The sub-ranges 16 to 25, 26 to 38, 39 and 40 to 45 do not overlap and
                        ' together cover the loop range, so each active slot here is drawn exactly
                        ' once.
                        If (26 <= d) And (d <= 38) Then
                            g.DrawImage(PicSt2_Bzak1_3_Val01.Image, New Rectangle(New Point(CInt(-10 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-23 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(20, 46)), New Rectangle(New Point(0, 0), New Size(20, 46)), GraphicsUnit.Pixel)
                        End If
                        ' Row 39 alone uses PicSt3_Bzak1_1_Val01 at 18×46. Its even width and
                        ' height halve exactly to the -9 and -23 offsets.
                        If d = 39 Then
                            g.DrawImage(PicSt3_Bzak1_1_Val01.Image, New Rectangle(New Point(CInt(-9 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-23 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(18, 46)), New Rectangle(New Point(0, 0), New Size(18, 46)), GraphicsUnit.Pixel)
                        End If
                        ' Rows 40 to 45 use the taller 18×50 image, hence the -25 vertical offset.
                        If (40 <= d) And (d <= 45) Then
                            g.DrawImage(PicSt3_Tzak1_Hou0_1_Val02.Image, New Rectangle(New Point(CInt(-9 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-25 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(18, 50)), New Rectangle(New Point(0, 0), New Size(18, 50)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        mat.Dispose()

                    End If
                Next

            Next

            ' The background 3 boss uses PicBoss03_Val08 at 16×48 and, being the last loop, paints
            ' over rows 6 to 45.
            For d As Integer = 56 To 56

                For e As Integer = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(d, e) = 1 Then

                        mat = New Drawing2D.Matrix()
                        mat.RotateAt(CInt(ch_Teki1_1_BW_V2_Val0_0_0_dr(d, e) * 180.0# / Math.PI + -90.0#), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        '■敵キャラの描画（ボス03）
                        g.DrawImage(PicBoss03_Val08.Image, New Rectangle(New Point(CInt(-8 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-24 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(16, 48)), New Rectangle(New Point(0, 0), New Size(16, 48)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()

                    End If
                Next

            Next
        End If


        '------------------------------------------
        '●背景No4

        If Me.m_Back_No = 4 Then

            ' In background 4, rows 0 to 12 and rows 13 to 15 use two different 18×44 images with
            ' the same -9 and -22 offsets. The two range tests below together cover the whole
            ' loop.
            For d As Integer = 0 To 15

                For e As Integer = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(d, e) = 1 Then

                        mat = New Drawing2D.Matrix()
                        mat.RotateAt(CInt(ch_Teki1_1_BW_V2_Val0_0_0_dr(d, e) * 180.0# / Math.PI + -90.0#), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat

                        '■キャラ11B描画（敵キャラが消された場合は「キャラを描画Without消」）
                        If (0 <= d) And (d <= 12) Then
                            g.DrawImage(PicSzak5_Val02.Image, New Rectangle(New Point(CInt(-9 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-22 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(18, 44)), New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
                        End If
                        '■キャラ12B描画（敵キャラが消された場合は「キャラを描画Without消」）
                        If (13 <= d) And (d <= 15) Then
                            g.DrawImage(PicSt4_Szak5_Robo0_4_Val00.Image, New Rectangle(New Point(CInt(-9 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-22 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(18, 44)), New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next

            Next

            ' Rows 28 to 39 split into three groups of four. Rows 28 to 31 and 32 to 35 draw the
            ' same PicSt4_Szak7_Hou0_6_Val00 image at 20×50, and rows 36 to 39 switch to an 18×48
            ' image.
            For d As Integer = 28 To 39

                For e As Integer = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(d, e) = 1 Then

                        mat = New Drawing2D.Matrix()
                        mat.RotateAt(CInt(ch_Teki1_1_BW_V2_Val0_0_0_dr(d, e) * 180.0# / Math.PI + -90.0#), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        ' Comparison operators bind tighter than And, so this reads as (28 <= d)
                        ' And (d <= 31). And evaluates both sides, which does no harm for plain
                        ' comparisons.
                        If 28 <= d And d <= 31 Then
                            '■キャラ15B1描画（敵キャラが消された場合は「キャラを描画Without消」）
                            g.DrawImage(PicSt4_Szak7_Hou0_6_Val00.Image, New Rectangle(New Point(CInt(-10 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-25 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(20, 50)), New Rectangle(New Point(0, 0), New Size(20, 50)), GraphicsUnit.Pixel)
                        End If
                        If (32 <= d) And (d <= 35) Then
                            '■キャラ15C1描画（敵キャラが消された場合は「キャラを描画Without消」）
                            g.DrawImage(PicSt4_Szak7_Hou0_6_Val00.Image, New Rectangle(New Point(CInt(-10 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-25 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(20, 50)), New Rectangle(New Point(0, 0), New Size(20, 50)), GraphicsUnit.Pixel)
                        End If
                        If (36 <= d) And (d <= 39) Then
                            '■キャラ15C2描画（敵キャラが消された場合は「キャラを描画Without消」）
                            g.DrawImage(PicSt4_Szak7_Robo0_7_Val01.Image, New Rectangle(New Point(CInt(-9 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-24 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)

                        End If
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next

            Next

            ' The background 4 boss uses PicBoss04_Val08 at 16×46, centred with -8 and -23.
            For d As Integer = 56 To 56

                For e As Integer = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(d, e) = 1 Then

                        mat = New Drawing2D.Matrix()
                        mat.RotateAt(CInt(ch_Teki1_1_BW_V2_Val0_0_0_dr(d, e) * 180.0# / Math.PI + -90.0#), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        '■敵キャラの描画（ボス04）
                        g.DrawImage(PicBoss04_Val08.Image, New Rectangle(New Point(CInt(-8 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-23 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(16, 46)), New Rectangle(New Point(0, 0), New Size(16, 46)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()

                    End If
                Next

            Next
        End If


        '------------------------------------------
        '●背景No5

        If Me.m_Back_No = 5 Then

            ' Background 5 starts with rows 13 to 19. Rows 13 to 15 use an 18×48 image, and rows
            ' 16 to 19 a narrow 14×44 one offset -7 and -22.
            For d As Integer = 13 To 19

                For e As Integer = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(d, e) = 1 Then

                        mat = New Drawing2D.Matrix()
                        mat.RotateAt(CInt(ch_Teki1_1_BW_V2_Val0_0_0_dr(d, e) * 180.0# / Math.PI + -90.0#), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        '■キャラ17B描画（敵キャラが消された場合は「キャラを描画Without消」）
                        If (13 <= d) And (d <= 15) Then
                            g.DrawImage(PicSt5_Szak1_Robo0_8_Val01.Image, New Rectangle(New Point(CInt(-9 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-24 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
                        End If
                        If (16 <= d) And (d <= 19) Then
                            g.DrawImage(PicSt5_Szak1_Op0_2_Val00.Image, New Rectangle(New Point(CInt(-7 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-22 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(14, 44)), New Rectangle(New Point(0, 0), New Size(14, 44)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next

            Next

            ' Rows 26 to 29 take PicSt5_Tzak2_Sfs0_3_Val00 at 18×46, and rows 30 to 35 take the
            ' Val01 image at 16×48. Each size gets its own half-size offsets.
            For d As Integer = 26 To 35

                For e As Integer = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(d, e) = 1 Then

                        mat = New Drawing2D.Matrix()
                        mat.RotateAt(CInt(ch_Teki1_1_BW_V2_Val0_0_0_dr(d, e) * 180.0# / Math.PI + -90.0#), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        If (26 <= d) And (d <= 29) Then
                            '■キャラ18B1描画（敵キャラが消された場合は「キャラを描画Without消」）
                            g.DrawImage(PicSt5_Tzak2_Sfs0_3_Val00.Image, New Rectangle(New Point(CInt(-9 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-23 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(18, 46)), New Rectangle(New Point(0, 0), New Size(18, 46)), GraphicsUnit.Pixel)
                        End If

                        '■キャラ18B2描画（敵キャラが消された場合は「キャラを描画Without消」）
                        If (30 <= d) And (d <= 35) Then
                            g.DrawImage(PicSt5_Tzak2_Sfs0_3_Val01.Image, New Rectangle(New Point(CInt(-8 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-24 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(16, 48)), New Rectangle(New Point(0, 0), New Size(16, 48)), GraphicsUnit.Pixel)

                        End If
                        g.Dispose()
                        mat.Dispose()
                    End If
                Next

            Next

            ' Rows 44 to 47 reach one row further than the 43 to 46 range used in backgrounds 1
            ' and 2. The 20×52 image is offset -10 and -26.
            For d As Integer = 44 To 47

                For e As Integer = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(d, e) = 1 Then

                        mat = New Drawing2D.Matrix()
                        mat.RotateAt(CInt(ch_Teki1_1_BW_V2_Val0_0_0_dr(d, e) * 180.0# / Math.PI + -90.0#), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        '■キャラ19B1描画（敵キャラが消された場合は「キャラを描画Without消」）
                        g.DrawImage(PicSt5_Szak2_Robo0_8_Val01.Image, New Rectangle(New Point(CInt(-10 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-26 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(20, 52)), New Rectangle(New Point(0, 0), New Size(20, 52)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mat.Dispose()

                    End If
                Next

            Next

            ' The background 5 boss is the largest sprite here at 24×52, centred with -12 and -26.
            ' As in every background, it is drawn last.
            For d As Integer = 56 To 56

                For e As Integer = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(d, e) = 1 Then

                        mat = New Drawing2D.Matrix()
                        mat.RotateAt(CInt(ch_Teki1_1_BW_V2_Val0_0_0_dr(d, e) * 180.0# / Math.PI + -90.0#), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        '■敵キャラの描画（ボス05）
                        g.DrawImage(PicBoss05_Val08.Image, New Rectangle(New Point(CInt(-12 + ch_Teki1_1_BW_V2_Val0_0_0_x(d, e)), CInt(-26 + ch_Teki1_1_BW_V2_Val0_0_0_y(d, e))), New Size(24, 52)), New Rectangle(New Point(0, 0), New Size(24, 52)), GraphicsUnit.Pixel)
                        ' Disposal follows the same pattern as every other loop, so no Graphics or
                        ' Matrix outlives a single DrawImage call.
                        g.Dispose()
                        mat.Dispose()

                    End If
                Next

            Next
        End If


    End Sub


End Class
