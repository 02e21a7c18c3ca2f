' Draws rotated enemy sprites onto a bitmap the caller supplies, and resets a second enemy table
' to an idle state. The draw routine reads form-level arrays indexed by row j and slot i: an
' active flag, a centre position x/y and a heading dr in radians. It uses m_Back_No to choose
' which rows to scan and which picture box image to stamp. Values 1 through 5 each have their own
' row ranges, and any other value draws nothing. Each sprite is centred on its (x, y) and rotated
' about that same point, so x and y must hold centre coordinates. The init routine zeroes every
' state array of the L table for rows 0 to ch_Teki1_1_MAX, parks each slot at a fixed position and
' clears each row's counter.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '
    '係数設定
    '

    '
    'C:Teki1_1_V18_108:敵キャラ１（大砲）

    'L:Teki1_1_V18_108:雑魚１（弾なし）

    '敵キャラ１１（大砲）
    Private Sub DrawTeki1_1_V18_108_En_C_Val0_0_0(ByVal CanvasWork As Bitmap)
        ' g and mtrx are reassigned for every sprite drawn. Each one is created and disposed
        ' inside the active check, so no Graphics or Matrix outlives a single DrawImage call.
        Dim g As Graphics
        Dim mtrx As System.Drawing.Drawing2D.Matrix

        '敵キャラ１（大砲）
        If m_Back_No = 1 Then
            '敵キャラ１（弾）
            For j As Integer = 4 To 9
                ' VB For bounds are inclusive, so slot indexes run 0 through MAX and each C array
                ' needs at least MAX+1 columns.
                For i As Integer = 0 To ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX
                    ' Only a flag equal to exactly 1 draws a sprite. A 0 or any other value leaves
                    ' that slot invisible this frame.
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(j, i) = 1 Then
                        ' A new identity matrix is made for each sprite so that one sprite's
                        ' rotation never carries into the next.
                        mtrx = New System.Drawing.Drawing2D.Matrix()
                        ' The heading dr is in radians and is converted to degrees with a -90
                        ' offset. For example, dr = π/2 gives -90 + 90 = 0 and draws the image
                        ' unrotated, while dr = 0 gives -90. dr = 0.5 gives about -61.35, which
                        ' CInt rounds to -61, so drawn angles snap to whole degrees. The pivot is
                        ' (x, y), so the sprite turns about its own centre.
                        mtrx.RotateAt(CInt(-90 + (ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(j, i) * 180 / Math.PI)), New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i), ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i)))
                        ' The Graphics is opened on CanvasWork itself, so every sprite lands
                        ' directly on the caller's bitmap.
                        g = Graphics.FromImage(CanvasWork)
                        ' The transform must be assigned before DrawImage. If it were assigned
                        ' after, the sprite would be drawn unrotated.
                        g.Transform = mtrx
                        ' The destination box is shifted left and up by half its size (10 of 20,
                        ' 23 of 46), which puts its centre at (x, y), the rotation pivot. The
                        ' source box has the same size, so the image's top-left 20x46 pixels are
                        ' copied one to one without scaling.
                        g.DrawImage(PicSzak2_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i) - 10, ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i) - 23), New Size(20, 46)), New Rectangle(New Point(0, 0), New Size(20, 46)), GraphicsUnit.Pixel)
                        ' The Graphics is released before the next sprite creates its own.
                        g.Dispose()
                        mtrx.Dispose()
                    End If
                Next
            Next

            '敵キャラ１（大砲）
            For j As Integer = 20 To 42
                ' On stage 1, rows 20 to 42 share one loop, and the image is chosen below by row
                ' band.
                For i As Integer = 0 To ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(j, i) = 1 Then
                        mtrx = New System.Drawing.Drawing2D.Matrix()
                        ' The same heading conversion is used as for the shots, e.g. dr = π gives
                        ' -90 + 180 = 90 degrees.
                        mtrx.RotateAt(CInt(-90 + (ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(j, i) * 180 / Math.PI)), New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i), ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtrx
                        ' Rows 20-27 and 37-42 use the 22x48 image, and rows 28-36 use the 20x46
                        ' one. The bands do not overlap, so each active row is drawn exactly once.
                        If j >= 20 And j <= 27 Then
                            ' Offsets of 11 and 24 are half of 22x48, which keeps this larger
                            ' image centred on the same pivot.
                            g.DrawImage(PicSzak2_Hou0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i) - 11, ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i) - 24), New Size(22, 48)), New Rectangle(New Point(0, 0), New Size(22, 48)), GraphicsUnit.Pixel)
                        End If
                        ' Rows 28-33 use the same image and offsets as the stage 1 shot rows 4-9.
                        If j >= 28 And j <= 33 Then
                            g.DrawImage(PicSzak2_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i) - 10, ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i) - 23), New Size(20, 46)), New Rectangle(New Point(0, 0), New Size(20, 46)), GraphicsUnit.Pixel)
                        End If
                        ' Rows 34-36 also draw the 20x46 image with the same centring.
                        If j >= 34 And j <= 36 Then
                            g.DrawImage(PicSzak2_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i) - 10, ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i) - 23), New Size(20, 46)), New Rectangle(New Point(0, 0), New Size(20, 46)), GraphicsUnit.Pixel)
                        End If
                        ' Rows 37-42 repeat the 22x48 image and offsets used for rows 20-27.
                        If j >= 37 And j <= 42 Then
                            g.DrawImage(PicSzak2_Hou0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i) - 11, ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i) - 24), New Size(22, 48)), New Rectangle(New Point(0, 0), New Size(22, 48)), GraphicsUnit.Pixel)
                        End If
                        ' Disposal comes after all band tests, so it runs whichever band matched.
                        g.Dispose()
                        mtrx.Dispose()
                    End If
                Next
            Next
        End If

        '敵キャラ１（大砲）
        If m_Back_No = 2 Then
            '敵キャラ１（弾）
            For j As Integer = 0 To 7
                ' Stage 2 draws rows 0-7 and 10-15 with the same 26x46 image. Rows 8 and 9 are not
                ' drawn on this stage.
                For i As Integer = 0 To ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(j, i) = 1 Then
                        mtrx = New System.Drawing.Drawing2D.Matrix()
                        mtrx.RotateAt(CInt(-90 + (ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(j, i) * 180 / Math.PI)), New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i), ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtrx
                        ' Offsets of 13 and 23 are half of 26x46, which centres the box on (x, y).
                        g.DrawImage(PicSzak3_Val04.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i) - 13, ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i) - 23), New Size(26, 46)), New Rectangle(New Point(0, 0), New Size(26, 46)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtrx.Dispose()
                    End If
                Next
            Next
            ' This second block repeats the image, offsets and rotation of rows 0-7 for rows
            ' 10-15.
            For j As Integer = 10 To 15
                For i As Integer = 0 To ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(j, i) = 1 Then
                        mtrx = New System.Drawing.Drawing2D.Matrix()
                        mtrx.RotateAt(CInt(-90 + (ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(j, i) * 180 / Math.PI)), New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i), ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtrx
                        g.DrawImage(PicSzak3_Val04.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i) - 13, ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i) - 23), New Size(26, 46)), New Rectangle(New Point(0, 0), New Size(26, 46)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtrx.Dispose()
                    End If
                Next
            Next

            '敵キャラ１（大砲）
            For j As Integer = 56 To 56
                ' Row 56 alone holds the large piece on stages 2 through 5, and each stage gives
                ' it its own image and size.
                For i As Integer = 0 To ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(j, i) = 1 Then
                        mtrx = New System.Drawing.Drawing2D.Matrix()
                        mtrx.RotateAt(CInt(-90 + (ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(j, i) * 180 / Math.PI)), New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i), ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtrx
                        ' A 16x50 box is offset by 8 and 25 so that its centre is at (x, y).
                        g.DrawImage(PicBoss02_Val06.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i) - 8, ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i) - 25), New Size(16, 50)), New Rectangle(New Point(0, 0), New Size(16, 50)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtrx.Dispose()
                    End If
                Next
            Next
        End If

        '敵キャラ１（大砲）
        If m_Back_No = 3 Then
            '敵キャラ１（弾）
            For j As Integer = 0 To 9
                ' Stage 3 uses the 18x44 image for rows 0-9 here and again for rows 26-35 below.
                For i As Integer = 0 To ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(j, i) = 1 Then
                        mtrx = New System.Drawing.Drawing2D.Matrix()
                        mtrx.RotateAt(CInt(-90 + (ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(j, i) * 180 / Math.PI)), New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i), ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtrx
                        ' Offsets of 9 and 22 are half of 18x44.
                        g.DrawImage(PicSt4_Szak5_Hou0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i) - 9, ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i) - 22), New Size(18, 44)), New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtrx.Dispose()
                    End If
                Next
            Next

            '敵キャラ１（弾）
            For j As Integer = 26 To 45
                ' Rows 26-45 are drawn in one loop, and the image is chosen per band below.
                For i As Integer = 0 To ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(j, i) = 1 Then
                        mtrx = New System.Drawing.Drawing2D.Matrix()
                        mtrx.RotateAt(CInt(-90 + (ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(j, i) * 180 / Math.PI)), New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i), ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtrx
                        ' Rows 26-35 use the 18x44 image, rows 36-39 the 14x40 one, and rows 40-45
                        ' the 20x54 one. Each active row matches exactly one band.
                        If j >= 26 And j <= 35 Then
                            g.DrawImage(PicSt4_Szak5_Hou0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i) - 9, ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i) - 22), New Size(18, 44)), New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
                        End If
                        If j >= 36 And j <= 39 Then
                            ' Offsets of 7 and 20 centre the 14x40 box.
                            g.DrawImage(PicSt3_Szak4_Hou0_3_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i) - 7, ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i) - 20), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                        End If
                        If j >= 40 And j <= 45 Then
                            ' This is the tallest box on the stage. Offsets of 10 and 27 are half
                            ' of 20x54, so its extra length spreads evenly about the pivot.
                            g.DrawImage(PicSt3_Tzak1_Hou0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i) - 10, ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i) - 27), New Size(20, 54)), New Rectangle(New Point(0, 0), New Size(20, 54)), GraphicsUnit.Pixel)
                        End If
                        ' Disposal follows all three band tests, so the Graphics is freed
                        ' whichever band drew.
                        g.Dispose()
                        mtrx.Dispose()
                    End If
                Next
            Next


            '敵キャラ１（大砲）
            For j As Integer = 56 To 56
                ' Row 56 is drawn after every other row on this stage, so it appears on top of any
                ' sprite it overlaps.
                For i As Integer = 0 To ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(j, i) = 1 Then
                        mtrx = New System.Drawing.Drawing2D.Matrix()
                        mtrx.RotateAt(CInt(-90 + (ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(j, i) * 180 / Math.PI)), New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i), ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtrx
                        ' A 16x44 box is offset by 8 and 22 to centre it.
                        g.DrawImage(PicBoss03_Val06.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i) - 8, ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i) - 22), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtrx.Dispose()
                    End If
                Next
            Next
        End If

        '敵キャラ１（大砲）
        If m_Back_No = 4 Then
            '敵キャラ１（弾）
            For j As Integer = 4 To 12
                ' Stage 4 rows 4-12 reuse the 18x44 image and offsets from stage 3.
                For i As Integer = 0 To ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(j, i) = 1 Then
                        mtrx = New System.Drawing.Drawing2D.Matrix()
                        mtrx.RotateAt(CInt(-90 + (ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(j, i) * 180 / Math.PI)), New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i), ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtrx
                        g.DrawImage(PicSt4_Szak5_Hou0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i) - 9, ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i) - 22), New Size(18, 44)), New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtrx.Dispose()
                    End If
                Next
            Next

            '敵キャラ１（弾）
            For j As Integer = 20 To 27
                ' Rows 20-27 on stage 4 draw a 14x40 image.
                For i As Integer = 0 To ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(j, i) = 1 Then
                        mtrx = New System.Drawing.Drawing2D.Matrix()
                        mtrx.RotateAt(CInt(-90 + (ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(j, i) * 180 / Math.PI)), New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i), ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtrx
                        ' Offsets of 7 and 20 are half of 14x40.
                        g.DrawImage(PicSzak7_Hou01_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i) - 7, ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i) - 20), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtrx.Dispose()
                    End If
                Next
            Next

            '敵キャラ１（大砲）
            For j As Integer = 56 To 56
                ' On stage 4, row 56 is drawn last with its own 16x48 image.
                For i As Integer = 0 To ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(j, i) = 1 Then
                        mtrx = New System.Drawing.Drawing2D.Matrix()
                        mtrx.RotateAt(CInt(-90 + (ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(j, i) * 180 / Math.PI)), New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i), ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtrx
                        ' Offsets of 8 and 24 centre the 16x48 box.
                        g.DrawImage(PicBoss04_Val05.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i) - 8, ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i) - 24), New Size(16, 48)), New Rectangle(New Point(0, 0), New Size(16, 48)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtrx.Dispose()
                    End If
                Next
            Next
        End If

        '敵キャラ１（大砲）
        If m_Back_No = 5 Then
            '敵キャラ１（弾）
            For j As Integer = 4 To 12
                ' Stage 5 rows 4-12 use a 16x42 image. Rows 36-55 below use a different image of
                ' the same size and the same centring.
                For i As Integer = 0 To ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(j, i) = 1 Then
                        mtrx = New System.Drawing.Drawing2D.Matrix()
                        mtrx.RotateAt(CInt(-90 + (ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(j, i) * 180 / Math.PI)), New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i), ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtrx
                        ' Offsets of 8 and 21 are half of 16x42.
                        g.DrawImage(PicSt5_Szak1_Hou0_3_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i) - 8, ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i) - 21), New Size(16, 42)), New Rectangle(New Point(0, 0), New Size(16, 42)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtrx.Dispose()
                    End If
                Next
            Next

            '敵キャラ１（弾）
            For j As Integer = 36 To 55
                ' Rows 36-55 are the widest single range on this stage, at twenty rows.
                For i As Integer = 0 To ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(j, i) = 1 Then
                        mtrx = New System.Drawing.Drawing2D.Matrix()
                        mtrx.RotateAt(CInt(-90 + (ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(j, i) * 180 / Math.PI)), New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i), ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtrx
                        ' The offsets match rows 4-12 because both images are 16x42.
                        g.DrawImage(PicSt5_Szak2_Hou0_4_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i) - 8, ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i) - 21), New Size(16, 42)), New Rectangle(New Point(0, 0), New Size(16, 42)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtrx.Dispose()
                    End If
                Next
            Next

            '敵キャラ１（大砲）
            For j As Integer = 56 To 56
                ' On stage 5, row 56 is drawn last with a 14x44 image.
                For i As Integer = 0 To ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(j, i) = 1 Then
                        mtrx = New System.Drawing.Drawing2D.Matrix()
                        mtrx.RotateAt(CInt(-90 + (ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(j, i) * 180 / Math.PI)), New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i), ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtrx
                        ' Offsets of 7 and 22 are half of 14x44.
                        g.DrawImage(PicBoss05_Val05.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(j, i) - 7, ch_Teki1_1_V18_108_En_C_Val0_0_0_y(j, i) - 22), New Size(14, 44)), New Rectangle(New Point(0, 0), New Size(14, 44)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtrx.Dispose()
                    End If
                Next
            Next
        End If

    End Sub

    '敵キャラ（雑魚１）
    Private Sub InitTeki1_1_V18_108_En_L_Val0_0_0()
        '敵キャラ１（雑魚）
        For j As Integer = 0 To ch_Teki1_1_MAX
            ' The outer bound comes from ch_Teki1_1_MAX and the inner from the L table's own MAX.
            ' The L arrays therefore need at least ch_Teki1_1_MAX+1 rows and that MAX+1 columns.
            For i As Integer = 0 To ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX
                ' Every slot starts at the same x, B270 plus 2550, and not at zero.
                ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j, i) = B270 + 2550
                ' VB's / operator divides in floating point, so an odd value of B480 - 10 gives a
                ' .5 result before it is stored.
                ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j, i) = (B480 - 10) / 2
                ' Velocity and heading start at zero, so a reset slot has no motion until
                ' something assigns it.
                ch_Teki1_1_V18_108_En_L_Val0_0_0_dx(j, i) = 0
                ch_Teki1_1_V18_108_En_L_Val0_0_0_dy(j, i) = 0
                ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(j, i) = 0
                ' drt is zeroed with the other per-slot values so that no state from an earlier
                ' use survives.
                ch_Teki1_1_V18_108_En_L_Val0_0_0_drt(j, i) = 0
                ' acnt and stf are cleared so that each reused slot restarts its counts.
                ch_Teki1_1_V18_108_En_L_Val0_0_0_acnt(j, i) = 0
                ch_Teki1_1_V18_108_En_L_Val0_0_0_stf(j, i) = 0
                ' bonbon and its counter are both reset together.
                ch_Teki1_1_V18_108_En_L_Val0_0_0_bonbon(j, i) = 0
                ch_Teki1_1_V18_108_En_L_Val0_0_0_bonbon_cnt(j, i) = 0
                ' Setting active to 0 marks the slot as free.
                ch_Teki1_1_V18_108_En_L_Val0_0_0_active(j, i) = 0
            Next
            ' cnt is one-dimensional, with one entry per row. It is cleared once per row after
            ' that row's slots are reset.
            ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(j) = 0
        Next
    End Sub

End Class
