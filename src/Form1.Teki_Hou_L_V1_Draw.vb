' Holds two Form1 routines for one family of enemy sprites. The sprites are kept in parallel
' two-dimensional arrays indexed by character row and state slot. The init routine writes only the
' R-suffixed arrays: it gives every slot one starting position and clears its motion values,
' counters and active flag. The draw routine reads only the L-suffixed arrays. For the stage held
' in m_Back_No (1 to 5), it paints each active slot in that stage's fixed row ranges onto a
' caller-supplied bitmap, rotated about the slot's own x, y.
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Walks every row 0 to ch_Teki1_1_MAX and every slot 0 to ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX
	''' inclusive, so each R-suffixed array must be dimensioned to at least those bounds or the
	''' assignment throws IndexOutOfRangeException.
	''' </summary>
	Private Sub InitTeki1_1_Hou_R_V1_Val0_0_0()
		Dim i1 As Integer 'キャラ
		Dim i2 As Integer '状態

		For i1 = 0 To ch_Teki1_1_MAX
			For i2 = 0 To ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX
				' All slots share one start position: x is B270 plus 2550, and y is half of B480
				' less 10, so B480 = 490 gives y = 240.
				ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i1, i2) = B270 + 2550
				ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i1, i2) = (B480 - 10) / 2

				ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(i1, i2) = 0
				ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(i1, i2) = 0

				ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(i1, i2) = 0
				ch_Teki1_1_Hou_R_V1_Val0_0_0_drt(i1, i2) = 0
				' Velocity, heading and counters are zeroed along with position, so no value from
				' a slot's previous use survives the reset.
				ch_Teki1_1_Hou_R_V1_Val0_0_0_acnt(i1, i2) = 0

				ch_Teki1_1_Hou_R_V1_Val0_0_0_stf(i1, i2) = 0

				ch_Teki1_1_Hou_R_V1_Val0_0_0_bonbon(i1, i2) = 0
				ch_Teki1_1_Hou_R_V1_Val0_0_0_bonbon_cnt(i1, i2) = 0

				' An active value of 0 marks the slot unused; the draw routine tests its own
				' L-suffixed flag for exactly 1 before painting.
				ch_Teki1_1_Hou_R_V1_Val0_0_0_active(i1, i2) = 0

			Next i2
			' The per-row count is a one-dimensional array indexed by row alone, cleared once per
			' row after that row's slots.
			ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(i1) = 0
		Next i1
	End Sub

	''' <summary>
	''' Draws only when m_Back_No is 1 to 5; each value selects its own fixed rows and images, and
	''' any other value leaves CanvasWork untouched. Slots 0 to 19 are scanned in every row.
	''' </summary>
	Private Sub DrawTeki1_1_Hou_L_V1_Val0_0_0(
CanvasWork As Bitmap)

		'w.d：方向

		Dim rg As System.Drawing.Graphics

		Dim i1 As Integer 'キャラ
		Dim i2 As Integer '状態

		Dim m As System.Drawing.Drawing2D.Matrix '回転変換のための行列

		' Each stage block is a separate If rather than ElseIf, but m_Back_No is only read here,
		' so at most one block runs per call.
		If m_Back_No = 1 Then

			'逆む矢
			i1 = 16
			' Rows are visited low to high and slots low to high, so a later sprite paints over an
			' earlier one where they overlap.
			Do While i1 <= 19

				i2 = 0
				Do While i2 <= 19

					If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(i1, i2) = 1 Then
						m = New System.Drawing.Drawing2D.Matrix '新前回の変換を消す
						' The angle converts dr from radians to degrees and subtracts 90, then
						' CInt rounds it to a whole degree. For example, dr = π/2 gives 0 (no
						' turn), dr = 0 gives -90, and dr = 1 gives -32.7, rounded to -33. The
						' pivot is the slot's own x, y.
						m.RotateAt(CInt((-90) + (ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(i1, i2) * 180 / Math.PI)), New System.Drawing.Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2), ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2))) '真ん中が回転軸
						' A fresh Graphics is opened for each sprite, so the transform set next
						' affects only this one draw.
						rg = System.Drawing.Graphics.FromImage(CanvasWork)
						rg.Transform = m '回転を適用
						If i1 >= 16 And i1 <= 19 Then
							' The destination rectangle is offset by half its size (17, 29 for 34
							' by 58), so the image centre sits on the pivot and the sprite spins
							' in place; for x = 100, y = 200 its top-left is (83, 171). The source
							' rectangle is the same size, taken from the image's top-left, so
							' nothing is scaled.
							rg.DrawImage(PicSzak2_Hou0_3_Val00.Image,
									New Rectangle(New Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2) - 17,
										ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2) - 29),
										New Size(34, 58)),
									New Rectangle(New Point(0, 0),
										New Size(34, 58)),
									GraphicsUnit.Pixel)

						End If
						' Releasing the Graphics and matrix after every sprite keeps at most one
						' of each open, however many slots are active.
						rg.Dispose()
						m.Dispose()
					End If


					i2 += 1
				Loop

				i1 += 1
			Loop

			'逆む矢
			i1 = 34
			' Rows 34 to 36 use a narrower 14 by 42 image, centred with offsets 7 and 21.
			Do While i1 <= 36

				i2 = 0
				Do While i2 <= 19

					If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(i1, i2) = 1 Then
						m = New System.Drawing.Drawing2D.Matrix '新前回の変換を消す
						m.RotateAt(CInt((-90) + (ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(i1, i2) * 180 / Math.PI)), New System.Drawing.Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2), ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2))) '真ん中が回転軸
						rg = System.Drawing.Graphics.FromImage(CanvasWork)
						rg.Transform = m '回転を適用
						If i1 >= 34 And i1 <= 36 Then
							rg.DrawImage(PicSt1_Bzak0_5_Val00.Image,
									New Rectangle(New Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2) - 7,
										ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2) - 21),
										New Size(14, 42)),
									New Rectangle(New Point(0, 0),
										New Size(14, 42)),
									GraphicsUnit.Pixel)

						End If
						rg.Dispose()
						m.Dispose()
					End If

					i2 += 1
				Loop

				i1 += 1
			Loop

			'所放
			i1 = 43
			' Row numbers are not tied to one sprite: rows 43 to 47 use this image here, but each
			' other stage block assigns its own images to overlapping ranges.
			Do While i1 <= 47

				i2 = 0
				Do While i2 <= 19

					If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(i1, i2) = 1 Then
						m = New System.Drawing.Drawing2D.Matrix '新前回の変換を消す
						m.RotateAt(CInt((-90) + (ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(i1, i2) * 180 / Math.PI)), New System.Drawing.Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2), ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2))) '真ん中が回転軸
						rg = System.Drawing.Graphics.FromImage(CanvasWork)
						rg.Transform = m '回転を適用
						If i1 >= 43 And i1 <= 47 Then
							rg.DrawImage(PicSt1_Bzak1_6_Val00.Image,
									New Rectangle(New Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2) - 9,
										ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2) - 18),
										New Size(18, 36)),
									New Rectangle(New Point(0, 0),
										New Size(18, 36)),
									GraphicsUnit.Pixel)
						End If 'i1 >= 43 And i1 <= 47
						rg.Dispose()
						m.Dispose()

					End If 'ch_Teki1_1_Hou_L_V1_Val0_0_0_active(i1, i2) = 1

					i2 += 1
				Loop

				i1 += 1
			Loop

		End If

		' Stage 2 spans rows 40 to 46 and splits them between two images by the inner tests: rows
		' 40 to 42 get the 18 by 48 image, and rows 43 to 46 get the 38 by 50 one.
		If m_Back_No = 2 Then
			'どうがん砲
			i1 = 40
			Do While i1 <= 46

				i2 = 0
				Do While i2 <= 19

					If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(i1, i2) = 1 Then
						m = New System.Drawing.Drawing2D.Matrix '新前回の変換を消す
						m.RotateAt(CInt((-90) + (ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(i1, i2) * 180 / Math.PI)), New System.Drawing.Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2), ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2))) '真ん中が回転軸
						rg = System.Drawing.Graphics.FromImage(CanvasWork)
						rg.Transform = m '回転を適用
						If i1 >= 40 And i1 <= 42 Then
							rg.DrawImage(PicSzak3_Hou0_9_Val00.Image,
									New Rectangle(New Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2) - 9,
										ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2) - 24),
										New Size(18, 48)),
									New Rectangle(New Point(0, 0),
										New Size(18, 48)),
									GraphicsUnit.Pixel)
						End If
						If i1 >= 43 And i1 <= 46 Then
							rg.DrawImage(PicSt2_Bzak2_6_Val00.Image,
									New Rectangle(New Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2) - 19,
										ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2) - 25),
										New Size(38, 50)),
									New Rectangle(New Point(0, 0),
										New Size(38, 50)),
									GraphicsUnit.Pixel)
						End If
						rg.Dispose()
						m.Dispose()

					End If 'ch_Teki1_1_Hou_L_V1_Val0_0_0_active(i1, i2) = 1

					i2 += 1
				Loop

				i1 += 1
			Loop
		End If

		' Stage 3 draws rows 10 to 25 all with one 10 by 38 image and has no inner row test.
		If m_Back_No = 3 Then
			'デブリ
			i1 = 10
			Do While i1 <= 25

				i2 = 0
				Do While i2 <= 19

					If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(i1, i2) = 1 Then
						m = New System.Drawing.Drawing2D.Matrix '新前回の変換を消す
						m.RotateAt(CInt((-90) + (ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(i1, i2) * 180 / Math.PI)), New System.Drawing.Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2), ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2))) '真ん中が回転軸
						rg = System.Drawing.Graphics.FromImage(CanvasWork)
						rg.Transform = m '回転を適用
						rg.DrawImage(PicSt3_Bzak0_13_Val00.Image,
								New Rectangle(New Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2) - 5,
									ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2) - 19),
									New Size(10, 38)),
								New Rectangle(New Point(0, 0),
									New Size(10, 38)),
								GraphicsUnit.Pixel)
						rg.Dispose()
						m.Dispose()
					End If 'ch_Teki1_1_Hou_L_V1_Val0_0_0_active(i1, i2) = 1

					i2 += 1
				Loop

				i1 += 1
			Loop

			'  弾（玉)
			i1 = 39
			' The row range is the single row 39, so the outer loop body runs once and only its 20
			' slots are scanned.
			Do While i1 <= 39

				i2 = 0
				Do While i2 <= 19

					If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(i1, i2) = 1 Then
						m = New System.Drawing.Drawing2D.Matrix '新前回の変換を消す
						m.RotateAt(CInt((-90) + (ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(i1, i2) * 180 / Math.PI)), New System.Drawing.Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2), ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2))) '真ん中が回転軸
						rg = System.Drawing.Graphics.FromImage(CanvasWork)
						rg.Transform = m '回転を適用
						If i1 = 39 Then
							rg.DrawImage(PicSt3_Bzak1_5_Val00.Image,
									New Rectangle(New Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2) - 19,
										ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2) - 25),
										New Size(38, 50)),
									New Rectangle(New Point(0, 0),
										New Size(38, 50)),
									GraphicsUnit.Pixel)
						End If
						rg.Dispose()
						m.Dispose()
					End If 'ch_Teki1_1_Hou_L_V1_Val0_0_0_active(i1, i2) = 1

					i2 += 1
				Loop

				i1 += 1
			Loop


		End If

		' Stage 4 draws rows 7 to 9 with a square 48 by 48 image, centred with offset 24 on both
		' axes, and then rows 28 to 31 with a 36 by 50 image.
		If m_Back_No = 4 Then
			'口ボット
			i1 = 7
			Do While i1 <= 9

				i2 = 0
				Do While i2 <= 19

					If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(i1, i2) = 1 Then
						m = New System.Drawing.Drawing2D.Matrix '新前回の変換を消す
						m.RotateAt(CInt((-90) + (ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(i1, i2) * 180 / Math.PI)), New System.Drawing.Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2), ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2))) '真ん中が回転軸
						rg = System.Drawing.Graphics.FromImage(CanvasWork)
						rg.Transform = m '回転を適用
						rg.DrawImage(PicSt4_Szak5_Hou0_3_Val00.Image,
									New Rectangle(New Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2) - 24,
										ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2) - 24),
										New Size(48, 48)),
									New Rectangle(New Point(0, 0),
										New Size(48, 48)),
									GraphicsUnit.Pixel)
						rg.Dispose()
						m.Dispose()
					End If

					i2 += 1
				Loop

				i1 += 1
			Loop

			'  弾（玉)
			i1 = 28
			Do While i1 <= 31

				i2 = 0
				Do While i2 <= 19

					If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(i1, i2) = 1 Then
						m = New System.Drawing.Drawing2D.Matrix '新前回の変換を消す
						m.RotateAt(CInt((-90) + (ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(i1, i2) * 180 / Math.PI)), New System.Drawing.Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2), ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2))) '真ん中が回転軸
						rg = System.Drawing.Graphics.FromImage(CanvasWork)
						rg.Transform = m '回転を適用
						rg.DrawImage(PicSzak7_Hou02_Val01.Image,
									New Rectangle(New Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2) - 18,
										ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2) - 25),
										New Size(36, 50)),
									New Rectangle(New Point(0, 0),
										New Size(36, 50)),
									GraphicsUnit.Pixel)
						rg.Dispose()
						m.Dispose()

					End If
					i2 += 1
				Loop

				i1 += 1
			Loop

		End If

		' Stage 5 runs three passes in order: rows 26 to 29, then 36 to 39, then 44 to 54. Later
		' passes paint over earlier ones.
		If m_Back_No = 5 Then

			'一体のシリンダーが高速で上下に動く
			i1 = 26
			Do While i1 <= 29

				i2 = 0
				Do While i2 <= 19

					If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(i1, i2) = 1 Then
						m = New System.Drawing.Drawing2D.Matrix '新前回の変換を消す
						m.RotateAt(CInt((-90) + (ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(i1, i2) * 180 / Math.PI)), New System.Drawing.Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2), ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2))) '真ん中が回転軸
						rg = System.Drawing.Graphics.FromImage(CanvasWork)
						rg.Transform = m '回転を適用
						If i1 >= 26 And i1 <= 29 Then
							rg.DrawImage(PicSt5_Tzak2_Sfs0_1_Val00.Image,
									New Rectangle(New Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2) - 10,
										ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2) - 23),
										New Size(20, 46)),
									New Rectangle(New Point(0, 0),
										New Size(20, 46)),
									GraphicsUnit.Pixel)
						End If
						rg.Dispose()
						m.Dispose()

					End If

					i2 += 1
				Loop

				i1 += 1
			Loop

			'爆弾
			i1 = 36
			Do While i1 <= 39

				i2 = 0
				Do While i2 <= 19

					If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(i1, i2) = 1 Then
						m = New System.Drawing.Drawing2D.Matrix '新前回の変換を消す
						m.RotateAt(CInt((-90) + (ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(i1, i2) * 180 / Math.PI)), New System.Drawing.Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2), ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2))) '真ん中が回転軸
						rg = System.Drawing.Graphics.FromImage(CanvasWork)
						rg.Transform = m '回転を適用
						If i1 >= 36 And i1 <= 39 Then
							rg.DrawImage(PicSt5_Szak2_Hou0_5_Val00.Image,
									New Rectangle(New Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2) - 22,
										ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2) - 22),
										New Size(44, 44)),
									New Rectangle(New Point(0, 0),
										New Size(44, 44)),
									GraphicsUnit.Pixel)
						End If
						rg.Dispose()
						m.Dispose()
					End If
					i2 += 1
				Loop

				i1 += 1
			Loop


			'  弾（玉)弾(弾の先の尾っぽ)
			i1 = 44
			' Rows 44 to 54 pick one of three images by row: rows 44 to 47 the 14 by 46 one, rows
			' 48 to 53 the 22 by 42 one, and row 54 the largest, 104 by 82.
			Do While i1 <= 54

				i2 = 0
				Do While i2 <= 19

					If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(i1, i2) = 1 Then
						m = New System.Drawing.Drawing2D.Matrix '新前回の変換を消す
						m.RotateAt(CInt((-90) + (ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(i1, i2) * 180 / Math.PI)), New System.Drawing.Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2), ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2))) '真ん中が回転軸
						rg = System.Drawing.Graphics.FromImage(CanvasWork)
						rg.Transform = m '回転を適用
						If i1 >= 44 And i1 <= 47 Then
							rg.DrawImage(PicSt5_Szak2_Robo0_15_Val00.Image,
									New Rectangle(New Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2) - 7,
										ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2) - 23),
										New Size(14, 46)),
									New Rectangle(New Point(0, 0),
										New Size(14, 46)),
									GraphicsUnit.Pixel)
						End If

						If i1 >= 48 And i1 <= 53 Then
							rg.DrawImage(PicSt5_Szak2_Hou0_5_Val02.Image,
									New Rectangle(New Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2) - 11,
										ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2) - 21),
										New Size(22, 42)),
									New Rectangle(New Point(0, 0),
										New Size(22, 42)),
									GraphicsUnit.Pixel)
						End If

						' The 104 by 82 image is centred with offsets 52 and 41, so it extends 52
						' pixels either side of the pivot before rotation.
						If i1 = 54 Then
							rg.DrawImage(PicSt5_Szak2_Hou0_5_Val01.Image,
									New Rectangle(New Point(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i1, i2) - 52,
										ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i1, i2) - 41),
										New Size(104, 82)),
									New Rectangle(New Point(0, 0),
										New Size(104, 82)),
									GraphicsUnit.Pixel)
						End If
						' The Graphics and matrix are released here whichever of the three row
						' tests matched, including when none did.
						rg.Dispose()
						m.Dispose()
					End If

					i2 += 1
				Loop

				i1 += 1
			Loop
		End If
	End Sub

End Class
