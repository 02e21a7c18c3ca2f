' Moves, hit-tests and draws a pool of rotated enemy projectiles, and resets a second pool of the
' same shape. Each pool is a set of parallel two-dimensional arrays indexed by row i and slot j.
' The move routine advances a per-slot frame counter and turns it into a heading in radians,
' depending on the background number and row group. It then steps x and y along that heading and
' retires slots that leave the play area. The draw routine reads the same position and heading
' arrays per background, and retired or reset slots are parked at the same off-screen point with
' zero speed.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

#Region "Common"
#End Region

#Region "ch_Jiki1"
#End Region

#Region "ch_Teki1"
	''' <summary>
	''' Called once per frame. Each active slot gets its heading updated, is moved, may be retired,
	''' and is then tested against the player's box. Rows outside the groups listed for the current
	''' background keep whatever heading they already have and still move.
	''' </summary>
	Private Sub MoveTeki1_1_GZ_V2_Val0_0_0()
		Dim i, j As Integer
		' Both loops are inclusive, so ch_Teki1_1_MAX and ch_Teki1_1_GZ_V2_Val0_0_0_MAX are the
		' highest valid indices rather than counts.
		For i = 0 To ch_Teki1_1_MAX
			For j = 0 To ch_Teki1_1_GZ_V2_Val0_0_0_MAX
				' Only slots flagged 1 are processed; inactive slots keep their parked values
				' untouched.
				If ch_Teki1_1_GZ_V2_Val0_0_0_active(i, j) = 1 Then

					' On background 1, rows 34–36 and 43–47 use drt as a frame counter running
					' 1..20. For slots 0–19, frames 1–10 use 0.25π and frames 11–20 use 0.75π. On
					' frame 20 the heading is set first and then drt drops to 0, so the next frame
					' is 1 again, giving a 20-frame zigzag. Both headings share the same sine, so
					' vertical speed stays constant while horizontal motion reverses every 10
					' frames.
					If m_Back_No = 1 Then
						If (i >= 34 And i <= 36) Or (i >= 43 And i <= 47) Then
							ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) += 1
							If j >= 0 And j <= 19 Then
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 10 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 0.25
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 11 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 20 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 0.75
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 20 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) = 0
								End If
							End If
							' Slots 20–39 run the same counter with the two headings swapped, so
							' the second half of a row zigzags in opposite phase to the first
							' half.
							If j >= 20 And j <= 39 Then
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 10 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 0.75
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 11 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 20 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 0.25
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 20 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) = 0
								End If
							End If
						End If
					End If
					' On background 2, rows 0–7, 16–19 and 28–33 repeat the 20-frame zigzag with
					' phases reversed relative to background 1.
					If m_Back_No = 2 Then
						If (i >= 0 And i <= 7) Or (i >= 16 And i <= 19) Or (i >= 28 And i <= 33) Then
							ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) += 1
							If j >= 0 And j <= 19 Then
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 10 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 0.75
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 11 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 20 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 0.25
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 20 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) = 0
								End If
							End If
							If j >= 20 And j <= 39 Then
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 10 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 0.25
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 11 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 20 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 0.75
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 20 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) = 0
								End If
							End If
						End If
						' Rows 43–46 open with four frames at 0.5π, where the cosine is
						' effectively zero, so only y changes. Trace for slot 0: drt 1–4 goes
						' straight, 5–14 uses 0.75π, and 15–24 uses 0.25π. At 24, drt is reset to
						' 5 and becomes 6 on the next frame. The repeating loop is therefore 6–14
						' (nine frames) then 15–24 (ten frames), and the straight opening never
						' recurs.
						If i >= 43 And i <= 46 Then
							ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) += 1
							If j >= 0 And j <= 19 Then
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 4 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 0.5
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 5 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 14 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 0.75
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 15 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 24 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 0.25
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 24 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) = 5
								End If
							End If
							' Slots 20–39 get the same straight opening, then the two diagonal
							' headings in swapped order.
							If j >= 20 And j <= 39 Then
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 4 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 0.5
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 5 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 14 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 0.25
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 15 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 24 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 0.75
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 24 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) = 5
								End If
							End If
						End If
					End If

					' On background 3, rows 20–25 follow exactly the straight-then-zigzag schedule
					' used by rows 43–46 on background 2, including the reset to 5.
					If m_Back_No = 3 Then
						If (i >= 20 And i <= 25) Then
							ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) += 1
							If j >= 0 And j <= 19 Then
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 4 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 0.5
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 5 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 14 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 0.75
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 15 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 24 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 0.25
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 24 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) = 5
								End If
							End If
							If j >= 20 And j <= 39 Then
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 4 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 0.5
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 5 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 14 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 0.25
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 15 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 24 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 0.75
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 24 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) = 5
								End If
							End If
						End If
					End If


					' On background 5, rows 48–53 use 1.25π (slots 0–19) or 1.75π (slots 20–39)
					' for frames 1–10, then a fixed literal angle. At 20, drt is reset to 11 and
					' becomes 12 on the next frame, so it never leaves 11–20 again. After the
					' first ten frames the heading stays constant for the rest of the slot's life.
					If m_Back_No = 5 Then
						If (i >= 48 And i <= 53) Then
							ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) += 1
							If j >= 0 And j <= 19 Then
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 10 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 1.25
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 11 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 20 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = 1.3962634015954636
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 20 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) = 11
								End If
							End If
							If j >= 20 And j <= 39 Then
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 10 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = System.Math.PI * 1.75
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 11 And ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) <= 20 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) = 1.7453292519943295
								End If
								If ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) >= 20 Then
									ch_Teki1_1_GZ_V2_Val0_0_0_drt(i, j) = 11
								End If
							End If
						End If
					End If

					' Polar step: dx and dy are separate per-axis speed factors multiplied by the
					' cosine and sine of dr. For example, dx = dy = 4 with dr = 0.25π moves the
					' slot about 2.83 pixels on each axis. A positive sine increases y, which is
					' downward on a GDI+ canvas.
					ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j) += ch_Teki1_1_GZ_V2_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j))
					ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j) += ch_Teki1_1_GZ_V2_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j))


					' Retires the slot once it passes a margin of 130 horizontally (shifted by WG)
					' or 60 vertically around the area bounded by B270 and B480. It is parked at
					' the same off-screen point the Init routine uses, with zero speed, and
					' deactivated. The collision test below still runs this frame using the parked
					' position.
					If ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j) <= -130 + WG Or ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j) >= B270 + WG + 130 Or ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j) >= B480 + 60 Then
						ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j) = B270 + 2550
						ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j) = (B480 - 10) / 2
						ch_Teki1_1_GZ_V2_Val0_0_0_dx(i, j) = 0
						ch_Teki1_1_GZ_V2_Val0_0_0_dy(i, j) = 0
						ch_Teki1_1_GZ_V2_Val0_0_0_active(i, j) = 0
					End If

					' Player hit test: a projectile with x in Px+20..Px+50 and y in Py+30..Py+70
					' sets ch_Jiki1_1_BonBon to 1. The test is skipped when x is at or below 0. It
					' applies whenever the player is active or has not yet been flagged.
					If ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j) > 0 Then
						If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
							If ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
								If ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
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
	''' Draws every active slot in the row groups handled for the current background onto
	''' CanvasWork. These row groups mirror the move routine, and each group has its own sprite and
	''' size. For each slot, a fresh Matrix rotates about the slot's rounded position and a new
	''' Graphics takes that transform and draws the sprite. Both objects are disposed before the
	''' next slot, so no transform carries over between projectiles.
	''' </summary>
	Private Sub DrawTeki1_1_GZ_V2_Val0_0_0(ByVal CanvasWork As Bitmap)
		Dim myMatrix As System.Drawing.Drawing2D.Matrix
		Dim myGraphics As System.Drawing.Graphics
		Dim i, j As Integer


		If m_Back_No = 1 Then
			For i = 34 To 36
				For j = 0 To ch_Teki1_1_GZ_V2_Val0_0_0_MAX
					If ch_Teki1_1_GZ_V2_Val0_0_0_active(i, j) = 1 Then
						myMatrix = New System.Drawing.Drawing2D.Matrix()
						' The rotation is dr in degrees minus 90, so a heading of 0.5π draws the
						' sprite unrotated and 0.25π tilts it by −45. CInt rounds the angle to
						' whole degrees; for example, dr = 0.75π gives 135 − 90 = 45.
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j))))
						myGraphics = System.Drawing.Graphics.FromImage(CanvasWork)
						myGraphics.Transform = myMatrix
						If i >= 34 And i <= 36 Then
							' The destination corner is offset by half the 14×42 size, so the
							' sprite is centred on (x, y) and turns about its own centre.
							myGraphics.DrawImage(Me.PicSt1_Bzak0_3_Val01.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j) - 7, ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j) - 21), New Size(14, 42)), New System.Drawing.Rectangle(0, 0, 14, 42), GraphicsUnit.Pixel)
						End If
						' Disposing inside the loop releases each Graphics and Matrix at once
						' instead of leaving one per drawn projectile.
						myGraphics.Dispose()
						myMatrix.Dispose()
					End If
				Next
			Next
			For i = 43 To 47
				For j = 0 To ch_Teki1_1_GZ_V2_Val0_0_0_MAX
					If ch_Teki1_1_GZ_V2_Val0_0_0_active(i, j) = 1 Then
						myMatrix = New System.Drawing.Drawing2D.Matrix()
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j))))
						myGraphics = System.Drawing.Graphics.FromImage(CanvasWork)
						myGraphics.Transform = myMatrix
						If i >= 43 And i <= 47 Then
							myGraphics.DrawImage(Me.PicSt1_Bzak1_4_Val00.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j) - 8, ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j) - 17), New Size(16, 34)), New System.Drawing.Rectangle(0, 0, 16, 34), GraphicsUnit.Pixel)
						End If
						myGraphics.Dispose()
						myMatrix.Dispose()
					End If
				Next
			Next
		End If


		' Background 2 draws four row groups with different sprites; group 43–46 holds the
		' straight-then-zigzag rows from the move routine.
		If m_Back_No = 2 Then
			For i = 0 To 7
				For j = 0 To ch_Teki1_1_GZ_V2_Val0_0_0_MAX
					If ch_Teki1_1_GZ_V2_Val0_0_0_active(i, j) = 1 Then
						myMatrix = New System.Drawing.Drawing2D.Matrix()
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j))))
						myGraphics = System.Drawing.Graphics.FromImage(CanvasWork)
						myGraphics.Transform = myMatrix
						If i >= 0 And i <= 7 Then
							myGraphics.DrawImage(Me.PicSzak3_Val02.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j) - 8, ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j) - 19), New Size(16, 38)), New System.Drawing.Rectangle(0, 0, 16, 38), GraphicsUnit.Pixel)
						End If
						myGraphics.Dispose()
						myMatrix.Dispose()
					End If
				Next
			Next
			For i = 16 To 19
				For j = 0 To ch_Teki1_1_GZ_V2_Val0_0_0_MAX
					If ch_Teki1_1_GZ_V2_Val0_0_0_active(i, j) = 1 Then
						myMatrix = New System.Drawing.Drawing2D.Matrix()
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j))))
						myGraphics = System.Drawing.Graphics.FromImage(CanvasWork)
						myGraphics.Transform = myMatrix
						If i >= 16 And i <= 19 Then
							myGraphics.DrawImage(Me.PicSt2_Bzak0_1_Val00.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j) - 6, ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j) - 19), New Size(12, 38)), New System.Drawing.Rectangle(0, 0, 12, 38), GraphicsUnit.Pixel)
						End If
						myGraphics.Dispose()
						myMatrix.Dispose()
					End If
				Next
			Next
			For i = 28 To 33
				For j = 0 To ch_Teki1_1_GZ_V2_Val0_0_0_MAX
					If ch_Teki1_1_GZ_V2_Val0_0_0_active(i, j) = 1 Then
						myMatrix = New System.Drawing.Drawing2D.Matrix()
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j))))
						myGraphics = System.Drawing.Graphics.FromImage(CanvasWork)
						myGraphics.Transform = myMatrix
						If i >= 28 And i <= 33 Then
							myGraphics.DrawImage(Me.PicSt2_Bzak1_2_Val02.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j) - 21, ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j) - 20), New Size(42, 40)), New System.Drawing.Rectangle(0, 0, 42, 40), GraphicsUnit.Pixel)
						End If
						myGraphics.Dispose()
						myMatrix.Dispose()
					End If
				Next
			Next
			' Rows 43–46 use a 20×38 sprite offset by 10 and 19 to centre it; while drt is 1–4 the
			' rotation is zero.
			For i = 43 To 46
				For j = 0 To ch_Teki1_1_GZ_V2_Val0_0_0_MAX
					If ch_Teki1_1_GZ_V2_Val0_0_0_active(i, j) = 1 Then
						myMatrix = New System.Drawing.Drawing2D.Matrix()
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j))))
						myGraphics = System.Drawing.Graphics.FromImage(CanvasWork)
						myGraphics.Transform = myMatrix
						If i >= 43 And i <= 46 Then
							myGraphics.DrawImage(Me.PicSt2_Bzak2_1_Val00.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j) - 10, ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j) - 19), New Size(20, 38)), New System.Drawing.Rectangle(0, 0, 20, 38), GraphicsUnit.Pixel)
						End If
						myGraphics.Dispose()
						myMatrix.Dispose()
					End If
				Next
			Next
		End If

		' Background 3 draws rows 20–25 with a 12×32 sprite, offset by 6 and 16 so it is centred
		' on the slot.
		If m_Back_No = 3 Then
			For i = 20 To 25
				For j = 0 To ch_Teki1_1_GZ_V2_Val0_0_0_MAX
					If ch_Teki1_1_GZ_V2_Val0_0_0_active(i, j) = 1 Then
						myMatrix = New System.Drawing.Drawing2D.Matrix()
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j))))
						myGraphics = System.Drawing.Graphics.FromImage(CanvasWork)
						myGraphics.Transform = myMatrix
						myGraphics.DrawImage(Me.PicSt3_Bzak0_4_Val01.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j) - 6, ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j) - 16), New Size(12, 32)), New System.Drawing.Rectangle(0, 0, 12, 32), GraphicsUnit.Pixel)
						myGraphics.Dispose()
						myMatrix.Dispose()
					End If
				Next
			Next
		End If
		' Background 5 draws rows 48–53 with a 14×42 sprite. Their heading settles on a single
		' angle after ten frames, so each sprite keeps one tilt from then on.
		If m_Back_No = 5 Then
			For i = 48 To 53
				For j = 0 To ch_Teki1_1_GZ_V2_Val0_0_0_MAX
					If ch_Teki1_1_GZ_V2_Val0_0_0_active(i, j) = 1 Then
						myMatrix = New System.Drawing.Drawing2D.Matrix()
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_GZ_V2_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j))))
						myGraphics = System.Drawing.Graphics.FromImage(CanvasWork)
						myGraphics.Transform = myMatrix
						myGraphics.DrawImage(Me.PicSt5_Szak2_Hou0_4_Val00.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_GZ_V2_Val0_0_0_x(i, j) - 7, ch_Teki1_1_GZ_V2_Val0_0_0_y(i, j) - 21), New Size(14, 42)), New System.Drawing.Rectangle(0, 0, 14, 42), GraphicsUnit.Pixel)
						myGraphics.Dispose()
						myMatrix.Dispose()
					End If
				Next
			Next
		End If

	End Sub

	''' <summary>
	''' Resets every slot of the Val1_0_0 pool, across rows 0..ch_Teki1_1_MAX and slots
	''' 0..ch_Teki1_1_GZ_V2_Val1_0_0_MAX, to the parked state. Heading, counters, hit flags and the
	''' active flag are all cleared to 0.
	''' </summary>
	Private Sub InitTeki1_1_GZ_V2_Val1_0_0()
		Dim i, j As Integer

		For i = 0 To ch_Teki1_1_MAX
			For j = 0 To ch_Teki1_1_GZ_V2_Val1_0_0_MAX
				' Parks x far beyond the right edge at B270 + 2550 and y at the vertical middle
				' (B480 − 10) / 2. These are the same coordinates the move routine assigns when it
				' retires a slot.
				ch_Teki1_1_GZ_V2_Val1_0_0_x(i, j) = B270 + 2550
				ch_Teki1_1_GZ_V2_Val1_0_0_y(i, j) = (B480 - 10) / 2
				ch_Teki1_1_GZ_V2_Val1_0_0_dx(i, j) = 0
				ch_Teki1_1_GZ_V2_Val1_0_0_dy(i, j) = 0
				ch_Teki1_1_GZ_V2_Val1_0_0_dr(i, j) = 0
				ch_Teki1_1_GZ_V2_Val1_0_0_drt(i, j) = 0
				ch_Teki1_1_GZ_V2_Val1_0_0_acnt(i, j) = 0
				ch_Teki1_1_GZ_V2_Val1_0_0_stf(i, j) = 0
				ch_Teki1_1_GZ_V2_Val1_0_0_bonbon(i, j) = 0
				ch_Teki1_1_GZ_V2_Val1_0_0_bonbon_cnt(i, j) = 0
				ch_Teki1_1_GZ_V2_Val1_0_0_active(i, j) = 0
			Next
			' The per-row count is cleared once per row, after all of that row's slots.
			ch_Teki1_1_GZ_V2_Val1_0_0_cnt(i) = 0
		Next
	End Sub
#End Region

#Region "ch_Teki1"
	'---------------------------------------------------------------
#End Region

End Class
