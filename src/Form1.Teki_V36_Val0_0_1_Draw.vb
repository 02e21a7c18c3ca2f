' Draws every active enemy sprite of the current stage onto a work bitmap, and resets a second
' enemy table to an idle, zeroed state. The draw routine reads parallel two-dimensional arrays
' indexed by group (ct1) and slot (ct2): an active flag, an x/y position and a direction in
' radians. m_Back_No chooses which group ranges are scanned and which image each range uses. The
' draw routine only reads these arrays and writes nothing but the bitmap. The init routine writes
' start values into every slot of the other table and clears each group's counter.
Option Strict Off
Option Explicit On

Imports System.Drawing.Drawing2D

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Runs at most one stage block, chosen by m_Back_No (1 to 5); any other value draws nothing.
	''' Within a block, groups are drawn in loop order, so a later group paints over an earlier one.
	''' Group 56 is always the last loop of every block. Each slot from 0 to
	''' ch_Teki1_1_V36_Val0_0_1_MAX is checked, and only a slot whose active flag equals exactly 1
	''' is drawn.
	''' </summary>
	Private Sub DrawTeki1_1_V36_Val0_0_1(ByVal CanvasWork As Bitmap)
		' Stage 1 draws groups 28-33, then 43-47, then 56.
		If (m_Back_No = 1) Then
			Dim g As Graphics
			Dim mat As Matrix
			For ct1 As Integer = 28 To 33
				For ct2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_1_MAX
					If (ch_Teki1_1_V36_Val0_0_1_active(ct1, ct2) = 1) Then
						mat = New Matrix()
						' Converts the heading from radians to degrees, subtracts 90, and rounds
						' to whole degrees with CInt. For example, dr = π/2 gives 90 - 90 = 0, so
						' the sprite is drawn unrotated, while dr = 0 gives -90. The pivot is the
						' sprite's own position, also rounded to whole pixels.
						mat.RotateAt(CInt(-90.0# + ch_Teki1_1_V36_Val0_0_1_dr(ct1, ct2) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2)), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2))))
						' A fresh Graphics object is made for each sprite, so the rotation applies
						' only to this sprite and never carries over to the next. Both objects are
						' disposed right after drawing so GDI handles do not pile up from frame to
						' frame.
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mat
						' This test is always true inside the 28-33 loop, so every active slot in
						' these groups is drawn.
						If ((ct1 >= 28) And (ct1 <= 33)) Then
							' The destination is 16 wide, from x-8 to x+8, and 22 tall, from y-18
							' to y+4. The source is 16 by 44, so the image is squeezed to half its
							' height, and it sits above the pivot rather than centred on it.
							g.DrawImage(PicSzak2_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2) - 8), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2) - 9 * 2)), New Size(8 * 2, 11 * 2)), New Rectangle(New Point(0, 0), New Size(8 * 2, 22 * 2)), GraphicsUnit.Pixel)
						End If
						g.Dispose()
						mat.Dispose()
					End If
				Next ct2
			Next ct1
			For ct1 As Integer = 43 To 47
				For ct2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_1_MAX
					If (ch_Teki1_1_V36_Val0_0_1_active(ct1, ct2) = 1) Then
						mat = New Matrix()
						mat.RotateAt(CInt(-90.0# + ch_Teki1_1_V36_Val0_0_1_dr(ct1, ct2) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2)), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2))))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mat
						If ((ct1 >= 43) And (ct1 <= 47)) Then
							' The 14 by 38 destination spans x-7 to x+7 and y-19 to y+19, so the
							' sprite is centred on the pivot and spins about its middle. The
							' source and destination sizes match, so the image is drawn at 1:1
							' scale.
							g.DrawImage(PicSt1_Bzak1_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2) - 7), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2) - 19)), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
						End If
						g.Dispose()
						mat.Dispose()
					End If
				Next ct2
			Next ct1
			' This loop covers the single group 56.
			For ct1 As Integer = 56 To 56
				For ct2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_1_MAX
					If (ch_Teki1_1_V36_Val0_0_1_active(ct1, ct2) = 1) Then
						mat = New Matrix()
						mat.RotateAt(CInt(-90.0# + ch_Teki1_1_V36_Val0_0_1_dr(ct1, ct2) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2)), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2))))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mat
                        ' Draws a 20 by 54 image centred on (x, y), at the same size as the
                        ' source.
                        g.DrawImage(PicBoss01_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2) - 10), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2) - 27)), New Size(10 * 2, 27 * 2)), New Rectangle(New Point(0, 0), New Size(10 * 2, 27 * 2)), GraphicsUnit.Pixel)
						g.Dispose()
						mat.Dispose()
					End If
				Next ct2
			Next ct1
		End If
		' Stage 2 draws groups 0-3, 16-19, 28-33, 40-42 and 56, in that order.
		If (m_Back_No = 2) Then
			Dim g As Graphics
			Dim mat As Matrix
			For ct1 As Integer = 0 To 3
				For ct2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_1_MAX
					If (ch_Teki1_1_V36_Val0_0_1_active(ct1, ct2) = 1) Then
						mat = New Matrix()
						mat.RotateAt(CInt(-90.0# + ch_Teki1_1_V36_Val0_0_1_dr(ct1, ct2) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2)), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2))))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mat
                        ' Draws a 16 by 38 image centred on the pivot, at 1:1 scale.
                        g.DrawImage(PicSzak3_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2) - 8), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2) - 19)), New Size(8 * 2, 19 * 2)), New Rectangle(New Point(0, 0), New Size(8 * 2, 19 * 2)), GraphicsUnit.Pixel)
						g.Dispose()
						mat.Dispose()
					End If
				Next ct2
			Next ct1
			For ct1 As Integer = 16 To 19
				For ct2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_1_MAX
					If (ch_Teki1_1_V36_Val0_0_1_active(ct1, ct2) = 1) Then
						mat = New Matrix()
						mat.RotateAt(CInt(-90.0# + ch_Teki1_1_V36_Val0_0_1_dr(ct1, ct2) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2)), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2))))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mat
						' The offset 11 * 2 = 22 is half of the 44-pixel height, so this 16 by 44
						' sprite is centred.
						g.DrawImage(PicSt2_Bzak0_2_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2) - 8), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2) - 11 * 2)), New Size(8 * 2, 22 * 2)), New Rectangle(New Point(0, 0), New Size(8 * 2, 22 * 2)), GraphicsUnit.Pixel)
						g.Dispose()
						mat.Dispose()
					End If
				Next ct2
			Next ct1
			For ct1 As Integer = 28 To 33
				For ct2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_1_MAX
					If (ch_Teki1_1_V36_Val0_0_1_active(ct1, ct2) = 1) Then
						mat = New Matrix()
						mat.RotateAt(CInt(-90.0# + ch_Teki1_1_V36_Val0_0_1_dr(ct1, ct2) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2)), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2))))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mat
						' Draws a 14 by 46 image centred on the pivot, at 1:1 scale.
						g.DrawImage(PicSt2_Bzak1_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2) - 7), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2) - 23)), New Size(7 * 2, 23 * 2)), New Rectangle(New Point(0, 0), New Size(7 * 2, 23 * 2)), GraphicsUnit.Pixel)
						g.Dispose()
						mat.Dispose()
					End If
				Next ct2
			Next ct1
			For ct1 As Integer = 40 To 42
				For ct2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_1_MAX
					If (ch_Teki1_1_V36_Val0_0_1_active(ct1, ct2) = 1) Then
						mat = New Matrix()
						mat.RotateAt(CInt(-90.0# + ch_Teki1_1_V36_Val0_0_1_dr(ct1, ct2) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2)), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2))))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mat
						' The width 25 - 5 = 20 is matched by the x offset of 10. Together with
						' the 25 offset and the 50 height, this places the sprite centred on (x,
						' y).
						g.DrawImage(PicSzak3_Hou0_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2) - 10), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2) - 25)), New Size(25 - 5, 25 * 2)), New Rectangle(New Point(0, 0), New Size(25 - 5, 25 * 2)), GraphicsUnit.Pixel)
						g.Dispose()
						mat.Dispose()
					End If
				Next ct2
			Next ct1
			For ct1 As Integer = 56 To 56
				For ct2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_1_MAX
					If (ch_Teki1_1_V36_Val0_0_1_active(ct1, ct2) = 1) Then
						mat = New Matrix()
						mat.RotateAt(CInt(-90.0# + ch_Teki1_1_V36_Val0_0_1_dr(ct1, ct2) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2)), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2))))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mat
						' Draws a 16 by 38 image centred on the pivot.
						g.DrawImage(PicBoss02_Val05.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2) - 8), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2) - 19)), New Size(16, 19 * 2)), New Rectangle(New Point(0, 0), New Size(16, 19 * 2)), GraphicsUnit.Pixel)
						g.Dispose()
						mat.Dispose()
					End If
				Next ct2
			Next ct1
		End If
		' Stage 3 scans groups 0-38, then 40-45, then 56. Group 39 is never drawn here.
		If (m_Back_No = 3) Then
			Dim g As Graphics
			Dim mat As Matrix
			For ct1 As Integer = 0 To 38
				For ct2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_1_MAX
					If (ch_Teki1_1_V36_Val0_0_1_active(ct1, ct2) = 1) Then
						mat = New Matrix()
						mat.RotateAt(CInt(-90.0# + ch_Teki1_1_V36_Val0_0_1_dr(ct1, ct2) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2)), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2))))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mat
						' These two range tests are disjoint and together cover 0-38, so each
						' active slot is drawn exactly once. For example, ct1 = 5 or 30 takes this
						' image, while ct1 = 12 or 37 takes the one below.
						If (((ct1 >= 0) And (ct1 <= 9)) Or ((ct1 >= 26) And (ct1 <= 35))) Then
							' The offset 9 * 2 = 18 is half of the 36-pixel height, so this 14 by
							' 36 sprite is centred.
							g.DrawImage(PicSzak5_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2) - 7), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2) - 9 * 2)), New Size(7 * 2, 18 * 2)), New Rectangle(New Point(0, 0), New Size(7 * 2, 18 * 2)), GraphicsUnit.Pixel)
						End If
						If (((ct1 >= 10) And (ct1 <= 25)) Or ((ct1 >= 36) And (ct1 <= 38))) Then
							' Draws a 12 by 38 image centred on the pivot, at 1:1 scale.
							g.DrawImage(PicSt3_Bzak0_4_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2) - 6), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2) - 19)), New Size(6 * 2, 19 * 2)), New Rectangle(New Point(0, 0), New Size(6 * 2, 19 * 2)), GraphicsUnit.Pixel)
						End If
						g.Dispose()
						mat.Dispose()
					End If
				Next ct2
			Next ct1
			For ct1 As Integer = 40 To 45
				For ct2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_1_MAX
					If (ch_Teki1_1_V36_Val0_0_1_active(ct1, ct2) = 1) Then
						mat = New Matrix()
						mat.RotateAt(CInt(-90.0# + ch_Teki1_1_V36_Val0_0_1_dr(ct1, ct2) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2)), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2))))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mat
						' The size is 20 by 48 (25 - 5 wide, 25 + 23 tall), and the offsets of 10
						' and 24 are half of each, so the sprite is centred.
						g.DrawImage(PicSt3_Tzak1_Hou0_1_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2) - 10), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2) - 24)), New Size(25 - 5, 25 + 23)), New Rectangle(New Point(0, 0), New Size(25 - 5, 25 + 23)), GraphicsUnit.Pixel)
						g.Dispose()
						mat.Dispose()
					End If
				Next ct2
			Next ct1
			For ct1 As Integer = 56 To 56
				For ct2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_1_MAX
					If (ch_Teki1_1_V36_Val0_0_1_active(ct1, ct2) = 1) Then
						mat = New Matrix()
						mat.RotateAt(CInt(-90.0# + ch_Teki1_1_V36_Val0_0_1_dr(ct1, ct2) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2)), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2))))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mat
						' Draws a 16 by 50 image centred on (x, y).
						g.DrawImage(PicBoss03_Val05.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2) - 8), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2) - 25)), New Size(8 * 2, 25 * 2)), New Rectangle(New Point(0, 0), New Size(8 * 2, 25 * 2)), GraphicsUnit.Pixel)
						g.Dispose()
						mat.Dispose()
					End If
				Next ct2
			Next ct1
		End If
		' Stage 4 draws groups 0-12, then 16-31, then 56. Groups 13-15 are skipped.
		If (m_Back_No = 4) Then
			Dim g As Graphics
			Dim mat As Matrix
			For ct1 As Integer = 0 To 12
				For ct2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_1_MAX
					If (ch_Teki1_1_V36_Val0_0_1_active(ct1, ct2) = 1) Then
						mat = New Matrix()
						mat.RotateAt(CInt(-90.0# + ch_Teki1_1_V36_Val0_0_1_dr(ct1, ct2) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2)), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2))))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mat
						g.DrawImage(PicSzak5_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2) - 7), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2) - 9 * 2)), New Size(7 * 2, 18 * 2)), New Rectangle(New Point(0, 0), New Size(7 * 2, 18 * 2)), GraphicsUnit.Pixel)
						g.Dispose()
						mat.Dispose()
					End If
				Next ct2
			Next ct1
			For ct1 As Integer = 16 To 31
				For ct2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_1_MAX
					If (ch_Teki1_1_V36_Val0_0_1_active(ct1, ct2) = 1) Then
						mat = New Matrix()
						mat.RotateAt(CInt(-90.0# + ch_Teki1_1_V36_Val0_0_1_dr(ct1, ct2) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2)), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2))))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mat
						' The subranges 16-27 and 28-31 are tested separately, but both branches
						' draw the same image with the same rectangles. Giving one subrange a
						' different look means editing only its own branch.
						If ((ct1 >= 16) And (ct1 <= 27)) Then
							g.DrawImage(PicSzak5_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2) - 7), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2) - 9 * 2)), New Size(7 * 2, 18 * 2)), New Rectangle(New Point(0, 0), New Size(7 * 2, 18 * 2)), GraphicsUnit.Pixel)
						End If
						If ((ct1 >= 28) And (ct1 <= 31)) Then
							g.DrawImage(PicSzak5_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2) - 7), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2) - 9 * 2)), New Size(7 * 2, 18 * 2)), New Rectangle(New Point(0, 0), New Size(7 * 2, 18 * 2)), GraphicsUnit.Pixel)
						End If
						g.Dispose()
						mat.Dispose()
					End If
				Next ct2
			Next ct1
			For ct1 As Integer = 56 To 56
				For ct2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_1_MAX
					If (ch_Teki1_1_V36_Val0_0_1_active(ct1, ct2) = 1) Then
						mat = New Matrix()
						mat.RotateAt(CInt(-90.0# + ch_Teki1_1_V36_Val0_0_1_dr(ct1, ct2) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2)), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2))))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mat
                        ' Draws an 18 by 48 image centred on the pivot.
                        g.DrawImage(PicBoss04_Val04.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2) - 9), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2) - 24)), New Size(9 * 2, 24 * 2)), New Rectangle(New Point(0, 0), New Size(9 * 2, 24 * 2)), GraphicsUnit.Pixel)
						g.Dispose()
						mat.Dispose()
					End If
				Next ct2
			Next ct1
		End If
		' Stage 5 draws groups 13-19, then group 56.
		If (m_Back_No = 5) Then
			Dim g As Graphics
			Dim mat As Matrix
			For ct1 As Integer = 13 To 19
				For ct2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_1_MAX
					If (ch_Teki1_1_V36_Val0_0_1_active(ct1, ct2) = 1) Then
						mat = New Matrix()
						mat.RotateAt(CInt(-90.0# + ch_Teki1_1_V36_Val0_0_1_dr(ct1, ct2) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2)), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2))))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mat
						' Groups 13-15 get a 20 by 44 sprite centred on the pivot, using an offset
						' of 11 * 2 = 22, which is half the height.
						If ((ct1 >= 13) And (ct1 <= 15)) Then
							g.DrawImage(PicSt5_Szak1_Robo0_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2) - 10), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2) - 11 * 2)), New Size(10 * 2, 22 * 2)), New Rectangle(New Point(0, 0), New Size(10 * 2, 22 * 2)), GraphicsUnit.Pixel)
						End If
						If ((ct1 >= 16) And (ct1 <= 19)) Then
							' The offset 10 + 11 = 21 is half of the 42-pixel height, so this 14
							' by 42 sprite is centred.
							g.DrawImage(PicSt5_Szak1_Hou0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2) - 7), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2) - 10 - 11)), New Size(7 * 2, 21 * 2)), New Rectangle(New Point(0, 0), New Size(7 * 2, 21 * 2)), GraphicsUnit.Pixel)
						End If
						g.Dispose()
						mat.Dispose()
					End If
				Next ct2
			Next ct1
			For ct1 As Integer = 56 To 56
				For ct2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_1_MAX
					If (ch_Teki1_1_V36_Val0_0_1_active(ct1, ct2) = 1) Then
						mat = New Matrix()
						mat.RotateAt(CInt(-90.0# + ch_Teki1_1_V36_Val0_0_1_dr(ct1, ct2) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2)), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2))))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mat
						' Draws a 24 by 56 image centred on (x, y), at 1:1 scale.
						g.DrawImage(PicBoss05_Val04.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(ct1, ct2) - 12), CInt(ch_Teki1_1_V36_Val0_0_1_y(ct1, ct2) - 28)), New Size(12 * 2, 28 * 2)), New Rectangle(New Point(0, 0), New Size(12 * 2, 28 * 2)), GraphicsUnit.Pixel)
						g.Dispose()
						mat.Dispose()
					End If
				Next ct2
			Next ct1
		End If
	End Sub

	''' <summary>
	''' The outer loop runs to ch_Teki1_1_MAX and the inner loop runs to
	''' ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX, so the arrays must be sized to at least those bounds in
	''' their two dimensions.
	''' </summary>
	Private Sub InitTeki1_1_Hou_C_V1_Val0_0_0()
		For ct1 As Integer = 0 To ch_Teki1_1_MAX
			For ct2 As Integer = 0 To ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX
				' Every slot starts at the same parked position: 2550 beyond B270 on x, and half
				' of (B480 - 10) on y.
				ch_Teki1_1_Hou_C_V1_Val0_0_0_x(ct1, ct2) = B270 + 2550
				ch_Teki1_1_Hou_C_V1_Val0_0_0_y(ct1, ct2) = (B480 - 10) / 2
				' Speed, direction, turn rate and the per-slot counters and flags are all zeroed,
				' so a slot starts from a clean state when it is next used.
				ch_Teki1_1_Hou_C_V1_Val0_0_0_dx(ct1, ct2) = 0
				ch_Teki1_1_Hou_C_V1_Val0_0_0_dy(ct1, ct2) = 0
				ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(ct1, ct2) = 0
				ch_Teki1_1_Hou_C_V1_Val0_0_0_drt(ct1, ct2) = 0
				ch_Teki1_1_Hou_C_V1_Val0_0_0_acnt(ct1, ct2) = 0
				ch_Teki1_1_Hou_C_V1_Val0_0_0_stf(ct1, ct2) = 0
				ch_Teki1_1_Hou_C_V1_Val0_0_0_bonbon(ct1, ct2) = 0
				ch_Teki1_1_Hou_C_V1_Val0_0_0_bonbon_cnt(ct1, ct2) = 0
				' The active flag is cleared last in the slot, marking it as free.
				ch_Teki1_1_Hou_C_V1_Val0_0_0_active(ct1, ct2) = 0
			Next ct2
			' The per-group counter is reset once per group, after all of that group's slots have
			' been cleared.
			ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(ct1) = 0
		Next ct1
	End Sub
End Class
