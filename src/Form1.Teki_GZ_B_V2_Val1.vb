' Moves, draws, initializes and spawns elements kept in Form1's two-dimensional arrays, indexed by
' a row i and a column j, where each element has a position, separate x and y speeds, a heading in
' radians, a per-element frame counter and an active flag. The movement and drawing routines work
' on the ch_Teki1_1_GZ_B_V2_Val0_0_0 arrays, while the init, place and schedule routines work on
' the ch_Teki1_1_GZ_B_V2_Val1_0_0 arrays. The value of m_Back_No chooses which rows are handled
' and which heading tables apply. Columns 0 to 19 and 20 to 39 form mirrored left and right sets.
' Movement marks a shared flag, ch_Jiki1_1_BonBon, when an element enters a box placed relative to
' ch_Jiki1_1_Px and ch_Jiki1_1_Py.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Advances every active element by one step: it updates the heading from a per-element frame
    ''' table, moves the element, parks it when it leaves the play area, and tests it against the
    ''' box around ch_Jiki1_1_Px and ch_Jiki1_1_Py. Rows outside the listed ranges keep their
    ''' current heading and still move.
    ''' </summary>
    Private Sub MoveTeki1_1_GZ_B_V2_Val0_0_0()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_GZ_B_V2_Val0_0_0_MAX
                ' Inactive slots are skipped entirely, so parked elements neither move nor
                ' collide.
                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_active(i, j) = 1) Then
                    If (m_Back_No = 1) Then
                        If (i >= 34 And i <= 36) Then
                            ' drt counts frames for this element and is raised only for rows that
                            ' have a heading table, so it picks the current phase below.
                            ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) += 1
                            If (j >= 0 And j <= 19) Then
                                ' Headings are radians passed to Math.Cos and Math.Sin, with y
                                ' growing downward on screen. Here 3.927 is 225 degrees (up and
                                ' left) for frames 1 to 20, then 1.396 is 80 degrees (mostly down,
                                ' slightly right) from frame 21 onward.
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 20) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 3.9269908169872414
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 21 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 200) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 1.3962634015954636
                                End If
                                ' At frame 200 the 80-degree branch has already run, then drt
                                ' drops to 21, so the element keeps that heading for the rest of
                                ' its life.
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 200) Then ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) = 21
                            End If
                            ' Right-hand set mirrors the left one: 5.498 is 315 degrees (up and
                            ' right), then 1.745 is 100 degrees (mostly down, slightly left).
                            If (j >= 20 And j <= 39) Then
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 20) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 5.497787143782138
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 21 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 200) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 1.7453292519943295
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 200) Then ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) = 21
                            End If
                        End If
                    End If
                    If (m_Back_No = 2) Then
                        ' Six-phase table: up at 270 degrees for frames 1 to 10, then 225, 135, 45
                        ' and 135 degrees, then 80 degrees for frames 71 to 300.
                        If (i = 18 Or i = 19) Then
                            ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) += 1
                            If (j >= 0 And j <= 19) Then
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 10) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 4.71238898038469
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 11 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 20) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 3.9269908169872414
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 21 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 30) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 2.356194490192345
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 31 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 50) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 0.7853981633974483
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 51 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 70) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 2.356194490192345
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 71 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 300) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 1.3962634015954636
                                End If
                                ' At frame 300 the counter is set to 41, so the next frame reads
                                ' 42 and the pattern repeats from the 45-degree phase: 9 frames at
                                ' 45, 20 at 135, then 230 at 80 degrees, and so on.
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 300) Then ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) = 41
                            End If
                            ' Mirror of the left set, with angles reflected about the vertical:
                            ' 270, 315, 45, 135, 45, then 100 degrees.
                            If (j >= 20 And j <= 39) Then
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 10) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 4.71238898038469
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 11 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 20) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 5.497787143782138
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 21 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 30) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 0.7853981633974483
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 31 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 50) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 2.356194490192345
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 51 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 70) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 0.7853981633974483
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 71 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 300) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 1.7453292519943295
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 300) Then ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) = 41
                            End If
                        End If
                        ' Same phase boundaries as rows 18 and 19, but the first and last headings
                        ' differ: 250 and 70 degrees on the left, 290 and 110 degrees on the
                        ' right.
                        If (i >= 40 And i <= 42) Then
                            ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) += 1
                            If (j >= 0 And j <= 19) Then
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 10) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 4.363323129985823
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 11 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 20) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 3.9269908169872414
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 21 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 30) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 2.356194490192345
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 31 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 50) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 0.7853981633974483
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 51 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 70) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 2.356194490192345
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 71 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 300) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 1.2217304763960306
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 300) Then ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) = 41
                            End If
                            If (j >= 20 And j <= 39) Then
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 10) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 5.061454830783555
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 11 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 20) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 5.497787143782138
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 21 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 30) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 0.7853981633974483
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 31 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 50) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 2.356194490192345
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 51 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 70) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 0.7853981633974483
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 71 And ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) <= 300) Then
                                    ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) = 1.9198621771937625
                                End If
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) >= 300) Then ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(i, j) = 41
                            End If
                        End If
                    End If
                    ' dx scales the cosine and dy scales the sine. With dx = dy = 10 at 80
                    ' degrees, x grows by about 1.74 and y by about 9.85 each frame.
                    ch_Teki1_1_GZ_B_V2_Val0_0_0_x(i, j) = ch_Teki1_1_GZ_B_V2_Val0_0_0_x(i, j) + ch_Teki1_1_GZ_B_V2_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j))
                    ch_Teki1_1_GZ_B_V2_Val0_0_0_y(i, j) = ch_Teki1_1_GZ_B_V2_Val0_0_0_y(i, j) + ch_Teki1_1_GZ_B_V2_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j))
                    ' Margins lie outside the visible area (130 on each side in x, offset by WG;
                    ' 60 above and below in y), so elements fully leave the view before they are
                    ' removed.
                    If (ch_Teki1_1_GZ_B_V2_Val0_0_0_x(i, j) <= -130 + WG Or ch_Teki1_1_GZ_B_V2_Val0_0_0_x(i, j) >= B270 + WG + 130 Or ch_Teki1_1_GZ_B_V2_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_GZ_B_V2_Val0_0_0_y(i, j) >= B480 + 60) Then
                        ' Parks the element at the same spot and zero speed that init uses, then
                        ' clears active so a later placement can reuse the slot.
                        ch_Teki1_1_GZ_B_V2_Val0_0_0_x(i, j) = B270 + 2550
                        ch_Teki1_1_GZ_B_V2_Val0_0_0_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_GZ_B_V2_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_GZ_B_V2_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_GZ_B_V2_Val0_0_0_active(i, j) = 0
                    End If
                    ' Collision runs in the same pass, after the bounds check, and only for x
                    ' above 0.
                    If (ch_Teki1_1_GZ_B_V2_Val0_0_0_x(i, j) > 0) Then
                        ' Because this is Or, the test also runs whenever ch_Jiki1_1_BonBon is
                        ' still 0, even if ch_Jiki1_1_Active is not 1.
                        If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                            ' Hit box spans 30 pixels in x (Px+20 to Px+50) and 40 in y (Py+30 to
                            ' Py+70). Any element inside it sets ch_Jiki1_1_BonBon to 1, and
                            ' nothing here clears it again.
                            If (ch_Teki1_1_GZ_B_V2_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_GZ_B_V2_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50) Then
                                If (ch_Teki1_1_GZ_B_V2_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_GZ_B_V2_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70) Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next j
        Next i
    End Sub
    ''' <summary>
    ''' Draws the active elements of the rows that Move steers for the current m_Back_No onto
    ''' CanvasWork, each rotated to its heading. Each row range uses its own image and size.
    ''' </summary>
    Private Sub DrawTeki1_1_GZ_B_V2_Val0_0_0(CanvasWork As Bitmap)
        Dim i, j As Integer
        If (m_Back_No = 1) Then
            i = 34
            Do While i <= 36
                For j = 0 To ch_Teki1_1_GZ_B_V2_Val0_0_0_MAX
                    If (ch_Teki1_1_GZ_B_V2_Val0_0_0_active(i, j) = 1) Then
                        ' Rotation in degrees is -90 plus the heading, rounded by CInt, about the
                        ' element's centre. A heading of 90 degrees (straight down) therefore
                        ' draws the image unrotated, and 80 degrees rotates it by -10.
                        Dim myMatrix As New System.Drawing.Drawing2D.Matrix()
                        myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_GZ_B_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_GZ_B_V2_Val0_0_0_y(i, j))))
                        ' A fresh Graphics and Matrix are made per element and disposed below, so
                        ' one element's transform never carries over to the next.
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = myMatrix
                        If (i >= 34 And i <= 36) Then
                            ' Source and destination rectangles are both 14 by 42 pixels, and the
                            ' offsets of -7 and -21 centre the image on the element's x and y.
                            g.DrawImage(PicSt1_Bzak0_3_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_GZ_B_V2_Val0_0_0_x(i, j) - 7), CInt(ch_Teki1_1_GZ_B_V2_Val0_0_0_y(i, j) - 21)), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        myMatrix.Dispose()
                    End If
                Next j
                i += 1
            Loop
        End If
        ' Stage 2 draws two row ranges, matching the rows that Move steers in this mode.
        If (m_Back_No = 2) Then
            i = 18
            Do While i <= 19
                For j = 0 To ch_Teki1_1_GZ_B_V2_Val0_0_0_MAX
                    If (ch_Teki1_1_GZ_B_V2_Val0_0_0_active(i, j) = 1) Then
                        Dim myMatrix As New System.Drawing.Drawing2D.Matrix()
                        myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_GZ_B_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_GZ_B_V2_Val0_0_0_y(i, j))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = myMatrix
                        If (i = 18 Or i = 19) Then
                            ' Image is 16 by 46 pixels and is centred by the offsets of -8 and
                            ' -23.
                            g.DrawImage(PicSt2_Bzak0_2_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_GZ_B_V2_Val0_0_0_x(i, j) - 8), CInt(ch_Teki1_1_GZ_B_V2_Val0_0_0_y(i, j) - 23)), New Size(16, 46)), New Rectangle(New Point(0, 0), New Size(16, 46)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        myMatrix.Dispose()
                    End If
                Next j
                i += 1
            Loop
            i = 40
            Do While i <= 42
                For j = 0 To ch_Teki1_1_GZ_B_V2_Val0_0_0_MAX
                    If (ch_Teki1_1_GZ_B_V2_Val0_0_0_active(i, j) = 1) Then
                        Dim myMatrix As New System.Drawing.Drawing2D.Matrix()
                        myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_GZ_B_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_GZ_B_V2_Val0_0_0_y(i, j))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = myMatrix
                        If (i >= 40 And i <= 42) Then
                            ' Image is 18 by 46 pixels and is centred by the offsets of -9 and
                            ' -23.
                            g.DrawImage(PicSzak3_Hou0_6_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_GZ_B_V2_Val0_0_0_x(i, j) - 9), CInt(ch_Teki1_1_GZ_B_V2_Val0_0_0_y(i, j) - 23)), New Size(18, 46)), New Rectangle(New Point(0, 0), New Size(18, 46)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        myMatrix.Dispose()
                    End If
                Next j
                i += 1
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Resets every slot in every row to the parked, motionless, inactive state and zeroes each
    ''' row's schedule counter. It must run before scheduling, because placement only fills inactive
    ''' slots.
    ''' </summary>
    Private Sub InitTeki1_1_GZ_B_V2_Val1_0_0()
        Dim i, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_GZ_B_V2_Val1_0_0_MAX
                ' Parked position matches the one Move uses when an element leaves the play area.
                ch_Teki1_1_GZ_B_V2_Val1_0_0_x(i, j) = B270 + 2550
                ch_Teki1_1_GZ_B_V2_Val1_0_0_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_GZ_B_V2_Val1_0_0_dx(i, j) = 0
                ch_Teki1_1_GZ_B_V2_Val1_0_0_dy(i, j) = 0
                ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(i, j) = 0
                ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i, j) = 0
                ch_Teki1_1_GZ_B_V2_Val1_0_0_acnt(i, j) = 0
                ch_Teki1_1_GZ_B_V2_Val1_0_0_stf(i, j) = 0
                ch_Teki1_1_GZ_B_V2_Val1_0_0_bonbon(i, j) = 0
                ch_Teki1_1_GZ_B_V2_Val1_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_GZ_B_V2_Val1_0_0_active(i, j) = 0
            Next j
            ' cnt is one counter per row, shared by all 40 columns, and it drives the SetPtn
            ' timing.
            ch_Teki1_1_GZ_B_V2_Val1_0_0_cnt(i) = 0
        Next i
    End Sub
    ''' <summary>
    ''' Places element (Kazu0, Kazu1) relative to row Kazu0's Px and Py and starts it at speed 10
    ''' heading straight down. A call for a slot that is already active does nothing.
    ''' </summary>
    Private Sub PutTeki1_1_GZ_B_V2_Val1_0_0(Kazu0 As Integer, Kazu1 As Integer)
        If (ch_Teki1_1_GZ_B_V2_Val1_0_0_active(Kazu0, Kazu1) = 0) Then
            If (m_Back_No = 1) Then
                If (Kazu0 >= 34 And Kazu0 <= 36) Then
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ' Left-hand spawn point shifts further left as Rt1_2 and Rt1_3 grow. With
                        ' Px = 300 and both at 0, x = 300 - 21 - 36 = 243.
                        ch_Teki1_1_GZ_B_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 21 - 36 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 4.4 * ch_Teki1_1_Rt1_3(Kazu0)
                        ' Constant offsets add up to Py - 142, and Rt1_4 moves the point down by 4
                        ' per unit.
                        ch_Teki1_1_GZ_B_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(Kazu0)
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ' Right-hand point mirrors the left one, with an extra 72. With Px = 300
                        ' and Rt1_2 = Rt1_3 = 0, x = 300 - 21 + 36 + 72 = 387.
                        ch_Teki1_1_GZ_B_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 21 + 36 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 4.4 * ch_Teki1_1_Rt1_3(Kazu0) + 72
                        ch_Teki1_1_GZ_B_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(Kazu0)
                    End If
                End If
            End If
            If (m_Back_No = 2) Then
                If (Kazu0 >= 16 And Kazu0 <= 19) Then
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ' Stage 2 uses wider factors: x = Px - 65 - 1.4*Rt1_2 - 4.5*Rt1_3, and y
                        ' is fixed at Py - 95.
                        ch_Teki1_1_GZ_B_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_GZ_B_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 44
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ' Mirror of the stage 2 left point: x = Px + 95 + 1.4*Rt1_2 + 4.5*Rt1_3.
                        ch_Teki1_1_GZ_B_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 80
                        ch_Teki1_1_GZ_B_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 44
                    End If
                End If
            End If
            ' Move scales these speeds by the cosine and sine of the heading, so a speed of 10 at
            ' the heading set below gives about 10 pixels down per frame.
            If (Kazu1 >= 0 And Kazu1 <= 39) Then
                ch_Teki1_1_GZ_B_V2_Val1_0_0_dx(Kazu0, Kazu1) = 10
                ch_Teki1_1_GZ_B_V2_Val1_0_0_dy(Kazu0, Kazu1) = 10
            End If
            If (Kazu1 >= 0 And Kazu1 <= 39) Then
                ' Heading of pi/2 (90 degrees) points straight down in screen coordinates.
                ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(Kazu0, Kazu1) = 1.5707963267948966
            End If
            ' Clearing drt restarts the element's heading table from its first phase.
            ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_GZ_B_V2_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_GZ_B_V2_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_GZ_B_V2_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_GZ_B_V2_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' These resets and the activation run for every inactive slot, whichever position
            ' branches above matched.
            ch_Teki1_1_GZ_B_V2_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Places the single column i once the row counter equals 5 times i, so consecutive columns
    ''' appear 5 frames apart.
    ''' </summary>
    Private Sub SetPtn1Teki1_1_GZ_B_V2_Val1_0_0(Kazu0 As Integer, i As Integer)
        If (ch_Teki1_1_GZ_B_V2_Val1_0_0_cnt(Kazu0) = 5 * i) Then
            PutTeki1_1_GZ_B_V2_Val1_0_0(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Places column i and its mirror 20 + i together when the counter reaches 5 times i, giving a
    ''' left and right pair every 5 frames.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_GZ_B_V2_Val1_0_0(Kazu0 As Integer, i As Integer)
        If (ch_Teki1_1_GZ_B_V2_Val1_0_0_cnt(Kazu0) = 5 * i) Then
            PutTeki1_1_GZ_B_V2_Val1_0_0(Kazu0, i)
            PutTeki1_1_GZ_B_V2_Val1_0_0(Kazu0, 20 + i)
        End If
    End Sub
    ''' <summary>
    ''' Same paired placement on a 3-frame spacing, with the pair placed when the counter equals 3
    ''' times i.
    ''' </summary>
    Private Sub SetPtn3Teki1_1_GZ_B_V2_Val1_0_0(Kazu0 As Integer, i As Integer)
        If (ch_Teki1_1_GZ_B_V2_Val1_0_0_cnt(Kazu0) = 3 * i) Then
            PutTeki1_1_GZ_B_V2_Val1_0_0(Kazu0, i)
            PutTeki1_1_GZ_B_V2_Val1_0_0(Kazu0, 20 + i)
        End If
    End Sub
    ''' <summary>
    ''' Per-frame scheduler for row Kazu0: it advances the row counter and places left and right
    ''' pairs by the 5-frame pattern, then wraps the counter.
    ''' </summary>
    Private Sub SetTeki1_1_GZ_B_V2_Val1_0_0(Kazu0 As Integer)
        Dim i As Integer
        ' Incrementing before the checks means the loop sees counts 1 to 95, so pairs 1 to 19 are
        ' placed at counts 5, 10, ... 95, and the count of 0 needed by pair 0 is not reached here.
        ch_Teki1_1_GZ_B_V2_Val1_0_0_cnt(Kazu0) += 1
        If (m_Back_No = 1) Then
            If (Kazu0 >= 34 And Kazu0 <= 36) Then
                For i = 0 To 19
                    SetPtn5Teki1_1_GZ_B_V2_Val1_0_0(Kazu0, i)
                Next i
                ' Wrap happens after the loop, so pair 19 is placed at count 95 before the count
                ' returns to 0 and the cycle restarts on the next call.
                If (ch_Teki1_1_GZ_B_V2_Val1_0_0_cnt(Kazu0) >= 95) Then ch_Teki1_1_GZ_B_V2_Val1_0_0_cnt(Kazu0) = 0
            End If
        End If
        If (m_Back_No = 2) Then
            ' Stage 2 schedules rows 16 to 19 with the same 95-frame cycle. A pair whose slots are
            ' still active is skipped by the placement routine.
            If (Kazu0 >= 16 And Kazu0 <= 19) Then
                For i = 0 To 19
                    SetPtn5Teki1_1_GZ_B_V2_Val1_0_0(Kazu0, i)
                Next i
                If (ch_Teki1_1_GZ_B_V2_Val1_0_0_cnt(Kazu0) >= 95) Then ch_Teki1_1_GZ_B_V2_Val1_0_0_cnt(Kazu0) = 0
            End If
        End If
    End Sub
End Class
