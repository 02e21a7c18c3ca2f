' Drives two families of enemy objects held in parallel Form1 arrays. The first index of each
' array is a group and the second a slot, and slots 0–19 fly mirror images of slots 20–39.
' Behaviour depends on m_Back_No and on the range each group index falls in. For the Val1_0_0
' family, Init parks every slot and clears the counters. SetTeki then advances a per-group counter
' and, through SetPtn4, hands mirrored pairs to PutTeki, which places them relative to the group's
' ch_Teki1_1_Px/Py and sets active to 1. Each Move routine runs a per-slot tick counter drt that
' scripts the heading dr, steps x and y along dr, parks slots that leave the bounds, and sets
' ch_Jiki1_1_BonBon when an object enters a box around the player, while Draw renders active
' Val0_0_0 slots rotated to dr.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	'バッファー用Canvasを宣言する
	
	
	
	'----- 背景用変数 -----
	
	
	
	
	
	'----- キャラクター用変数 -----
	
	'敵が一機単独の時に使用
	
	Private Sub MoveTeki1_1_YW_V2_Val0_0_0()
		Dim i0, i1 As Integer
		' Every group and slot is visited. Only active slots in the group ranges below are
		' steered; other active slots keep flying straight along their stored dr and can still hit
		' the player.
		For i0 = 0 To ch_Teki1_1_MAX
			For i1 = 0 To ch_Teki1_1_YW_V2_Val0_0_0_MAX
				If ch_Teki1_1_YW_V2_Val0_0_0_active(i0, i1) = 1 Then
					If m_Back_No = 4 Then
						' drt advances only inside these steering branches, so a slot outside the
						' listed groups never changes heading.
						If 32 <= i0 And i0 <= 35 Then
							'敵を動かす 
							ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) = ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) + 1
							' Left slots follow the drt schedule: ticks 1–3 set the start heading,
							' ticks 4–13 turn 9° each (90° in all), ticks 14–23 fly straight, and
							' ticks 24–300 turn 1.6° each.
							If 0 <= i1 And i1 <= 19 Then
								' The start heading is 180° plus 0.8° per unit of this group's
								' ch_Teki1_1_Rt1_10; for example, a value of 50 gives 220°, which
								' is down to 130° after tick 13.
								If 1 <= ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) <= 3 Then ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) = (180 + 0.8 * ch_Teki1_1_Rt1_10(i0)) * Pi / 180
								
								If 4 <= ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) <= 13 Then ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) = ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) - 9 * Pi / 180
								
								If 24 <= ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) <= 300 Then ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) = ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) - 1.6 * Pi / 180
								
								' At 301 drt goes back to 0, so the next tick reads 1 and snaps dr
								' back to the start heading, repeating the path every 301 ticks
								' while the slot stays in bounds.
								If ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) >= 301 Then ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) = 0
								
							End If
							
							' Right slots mirror the left: they start at 0.8° per unit of
							' ch_Teki1_1_Rt1_10 and turn by +9° and +1.6° instead of subtracting.
							If 20 <= i1 And i1 <= 39 Then
								If 1 <= ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) <= 3 Then ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) = 0.8 * ch_Teki1_1_Rt1_10(i0) * Pi / 180
								
								If 4 <= ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) <= 13 Then ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) = ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) + 9 * Pi / 180
								
								If 24 <= ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) <= 300 Then ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) = ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) + 1.6 * Pi / 180
								
								If ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) >= 301 Then ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) = 0
								
							End If
							
						End If
						
					End If
					
					If m_Back_No = 5 Then
						' Here the left half starts at 180° and ends tick 13 at 90°, and the right
						' half goes from 0° to 90°, so both halves share a heading during ticks
						' 14–23 before curling apart.
						If 13 <= i0 And i0 <= 15 Or 44 <= i0 And i0 <= 47 Then
							'敵を動かす 
							ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) = ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) + 1
							If 0 <= i1 And i1 <= 19 Then
								If 1 <= ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) <= 3 Then ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) = 180 * Pi / 180
								
								If 4 <= ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) <= 13 Then ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) = ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) - 9 * Pi / 180
								
								If 24 <= ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) <= 300 Then ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) = ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) - 1.6 * Pi / 180
								
								If ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) >= 301 Then ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) = 0
								
							End If
							
							If 20 <= i1 And i1 <= 39 Then
								If 1 <= ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) <= 3 Then ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) = 0
								
								If 4 <= ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) <= 13 Then ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) = ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) + 9 * Pi / 180
								
								If 24 <= ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) <= 300 Then ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) = ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) + 1.6 * Pi / 180
								
								If ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) >= 301 Then ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) = 0
								
							End If
							
						End If
						
						' Groups 26–35 turn more gently: the left half goes from 140° to 100° (10
						' × 4°) and the right from 40° to 80°.
						If 26 <= i0 And i0 <= 29 Or 30 <= i0 And i0 <= 35 Then
							'敵を動かす 
							ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) = ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) + 1
							If 0 <= i1 And i1 <= 19 Then
								If 1 <= ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) <= 3 Then ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) = 140 * Pi / 180
								
								If 4 <= ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) <= 13 Then ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) = ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) - 4 * Pi / 180
								
								If 24 <= ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) <= 300 Then ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) = ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) - 1.6 * Pi / 180
								
								If ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) >= 301 Then ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) = 0
								
							End If
							
							If 20 <= i1 And i1 <= 39 Then
								If 1 <= ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) <= 3 Then ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) = 40 * Pi / 180
								
								If 4 <= ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) <= 13 Then ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) = ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) + 4 * Pi / 180
								
								If 24 <= ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) <= 300 Then ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) = ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) + 1.6 * Pi / 180
								
								If ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) >= 301 Then ch_Teki1_1_YW_V2_Val0_0_0_drt(i0, i1) = 0
								
							End If
							
						End If
						
					End If
					'画面外に出た時の処理
					ch_Teki1_1_YW_V2_Val0_0_0_x(i0, i1) = ch_Teki1_1_YW_V2_Val0_0_0_x(i0, i1) + ch_Teki1_1_YW_V2_Val0_0_0_dx(i0, i1) * Math.Cos(ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1))
					' Together with the x step above, this moves dx along cos(dr) and dy along
					' sin(dr); at dr = 90° and speed 12, y grows by 12 and x barely changes.
					ch_Teki1_1_YW_V2_Val0_0_0_y(i0, i1) = ch_Teki1_1_YW_V2_Val0_0_0_y(i0, i1) + ch_Teki1_1_YW_V2_Val0_0_0_dy(i0, i1) * Math.Sin(ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1))
					' A slot outside the margins is parked at x = B270 + 2550 and the vertical
					' midpoint (B480 - 10) / 2 with zero speed and active 0, which lets PutTeki
					' reuse it. The hit test below still runs this tick, using the parked
					' position.
					If ch_Teki1_1_YW_V2_Val0_0_0_x(i0, i1) <= -330 + WG Or ch_Teki1_1_YW_V2_Val0_0_0_x(i0, i1) >= B270 + WG + 330 Or ch_Teki1_1_YW_V2_Val0_0_0_y(i0, i1) <= -60 Or ch_Teki1_1_YW_V2_Val0_0_0_y(i0, i1) >= B480 + 60 Then 
						ch_Teki1_1_YW_V2_Val0_0_0_x(i0, i1) = B270 + 2550
						ch_Teki1_1_YW_V2_Val0_0_0_y(i0, i1) = (B480 - 10) / 2
						ch_Teki1_1_YW_V2_Val0_0_0_dx(i0, i1) = 0
						ch_Teki1_1_YW_V2_Val0_0_0_dy(i0, i1) = 0
						ch_Teki1_1_YW_V2_Val0_0_0_active(i0, i1) = 0
					End If
					'キャラクターの場合 
					'敵単体の処理の時のみ有効にする
					If ch_Teki1_1_YW_V2_Val0_0_0_x(i0, i1) > 0 Then 
						'自機ボンボンまだ有効にしているか敵を倒していない場合 
						'自機ボンボンの処理は、そのキャラクターを消してから行う 
						If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then 
							'衝突処理 
							'直撃判定１ 
							If ch_Jiki1_1_Px + 20 <= ch_Teki1_1_YW_V2_Val0_0_0_x(i0, i1) And ch_Teki1_1_YW_V2_Val0_0_0_x(i0, i1) <= ch_Jiki1_1_Px + 50 Then 
								' A hit needs x between Px+20 and Px+50 and y between Py+30 and
								' Py+70, a 30 by 40 box offset from the player's coordinates;
								' nothing in this file clears the flag again.
								If ch_Jiki1_1_Py + 30 <= ch_Teki1_1_YW_V2_Val0_0_0_y(i0, i1) And ch_Teki1_1_YW_V2_Val0_0_0_y(i0, i1) <= ch_Jiki1_1_Py + 70 Then 
									ch_Jiki1_1_BonBon = 1
								End If
								
							End If
							
						End If
						
					End If
					
				End If
				
			Next i1
			
		Next i0
		
	End Sub
	
	''' <summary>
	''' Draws active Val0_0_0 slots in the same group ranges that Move steers for the current
	''' m_Back_No. Each sprite gets its own Matrix and Graphics, both disposed right after drawing,
	''' so one sprite's rotation never carries into the next.
	''' </summary>
	Private Sub DrawTeki1_1_YW_V2_Val0_0_0(ByVal CanvasWork As System.Drawing.Bitmap)
		Dim i0, i1 As Integer
		'敵を表示する 
		If m_Back_No = 4 Then
			For i0 = 32 To 35
				For i1 = 0 To ch_Teki1_1_YW_V2_Val0_0_0_MAX
					If ch_Teki1_1_YW_V2_Val0_0_0_active(i0, i1) = 1 Then
						Dim m As New System.Drawing.Drawing2D.Matrix
						' The rotation is dr in degrees minus 90, about the sprite's centre: a
						' heading of 90° draws the image unrotated, and 180° turns it 90°. CInt
						' rounds only the drawn angle, while dr keeps its full value.
						m.RotateAt(CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) * 180 / Pi), New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(i0, i1), ch_Teki1_1_YW_V2_Val0_0_0_y(i0, i1)))
						Dim Canvas As Graphics = Graphics.FromImage(CanvasWork)
						Canvas.Transform = m
						' The destination is centred on (x, y): 14 × 46 with offsets of 7 and 23.
						' The source copies the same size from the image's top-left, so there is
						' no scaling.
						Canvas.DrawImage(PicSt5_Szak1_Robo0_8_Val04.Image, New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(i0, i1) - 7, ch_Teki1_1_YW_V2_Val0_0_0_y(i0, i1) - 23), New Size(14, 46)), New Rectangle(New Point(0, 0), New Size(14, 46)), GraphicsUnit.Pixel)
						Canvas.Dispose()
						m.Dispose()
					End If
					
				Next i1
				
			Next i0
		End If
		If m_Back_No = 5 Then
			For i0 = 13 To 15
				For i1 = 0 To ch_Teki1_1_YW_V2_Val0_0_0_MAX
					If ch_Teki1_1_YW_V2_Val0_0_0_active(i0, i1) = 1 Then
						Dim m As New System.Drawing.Drawing2D.Matrix
						m.RotateAt(CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) * 180 / Pi), New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(i0, i1), ch_Teki1_1_YW_V2_Val0_0_0_y(i0, i1)))
						Dim Canvas As Graphics = Graphics.FromImage(CanvasWork)
						Canvas.Transform = m
						Canvas.DrawImage(PicSt5_Szak1_Robo0_8_Val04.Image, New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(i0, i1) - 7, ch_Teki1_1_YW_V2_Val0_0_0_y(i0, i1) - 23), New Size(14, 46)), New Rectangle(New Point(0, 0), New Size(14, 46)), GraphicsUnit.Pixel)
						Canvas.Dispose()
						m.Dispose()
					End If
					
				Next i1
				
			Next i0
			' Groups 26–29 and 30–35 share this loop but pick different images and heights (48
			' against 44, with half-height offsets of 24 against 22).
			For i0 = 26 To 35
				For i1 = 0 To ch_Teki1_1_YW_V2_Val0_0_0_MAX
					If ch_Teki1_1_YW_V2_Val0_0_0_active(i0, i1) = 1 Then
						Dim m As New System.Drawing.Drawing2D.Matrix
						m.RotateAt(CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) * 180 / Pi), New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(i0, i1), ch_Teki1_1_YW_V2_Val0_0_0_y(i0, i1)))
						Dim Canvas As Graphics = Graphics.FromImage(CanvasWork)
						Canvas.Transform = m
						If 26 <= i0 And i0 <= 29 Then
							Canvas.DrawImage(PicSt5_Tzak2_Sfs0_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(i0, i1) - 7, ch_Teki1_1_YW_V2_Val0_0_0_y(i0, i1) - 24), New Size(14, 48)), New Rectangle(New Point(0, 0), New Size(14, 48)), GraphicsUnit.Pixel)
						End If
						
						If 30 <= i0 And i0 <= 35 Then
							Canvas.DrawImage(PicSt5_Tzak2_Sfs1_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(i0, i1) - 7, ch_Teki1_1_YW_V2_Val0_0_0_y(i0, i1) - 22), New Size(14, 44)), New Rectangle(New Point(0, 0), New Size(14, 44)), GraphicsUnit.Pixel)
						End If
						Canvas.Dispose()
						m.Dispose()
						
					End If
					
				Next i1
				
			Next i0
			For i0 = 44 To 47
				For i1 = 0 To ch_Teki1_1_YW_V2_Val0_0_0_MAX
					If ch_Teki1_1_YW_V2_Val0_0_0_active(i0, i1) = 1 Then
						Dim m As New System.Drawing.Drawing2D.Matrix
						m.RotateAt(CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_0_dr(i0, i1) * 180 / Pi), New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(i0, i1), ch_Teki1_1_YW_V2_Val0_0_0_y(i0, i1)))
						Dim Canvas As Graphics = Graphics.FromImage(CanvasWork)
						Canvas.Transform = m
						' This sprite is 18 wide, so its horizontal offset is 9.
						Canvas.DrawImage(PicSt5_Szak2_Robo0_5_Val01.Image, New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(i0, i1) - 9, ch_Teki1_1_YW_V2_Val0_0_0_y(i0, i1) - 24), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
						Canvas.Dispose()
						m.Dispose()
					End If
					
				Next i1
				
			Next i0
		End If
		
	End Sub
	
	''' <summary>
	''' Resets every Val1_0_0 slot of every group to the parked position used after leaving the
	''' bounds, with zero speed, heading and counters, and inactive. Each group's spawn counter also
	''' goes to 0, so SetTeki timing starts fresh.
	''' </summary>
	Private Sub InitTeki1_1_YW_V2_Val1_0_0()
		Dim Kazu0, Kazu1 As Integer
		For Kazu0 = 0 To ch_Teki1_1_MAX
			For Kazu1 = 0 To ch_Teki1_1_YW_V2_Val1_0_0_MAX
				'敵の発生する位置 
				ch_Teki1_1_YW_V2_Val1_0_0_x(Kazu0, Kazu1) = B270 + 2550
				ch_Teki1_1_YW_V2_Val1_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
				'敵の移動速度 
				ch_Teki1_1_YW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 0
				ch_Teki1_1_YW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 0
				'敵の進行方向、訓練、経過値（訓練停止時０）、経過数（訓練停止時０） 
				ch_Teki1_1_YW_V2_Val1_0_0_dr(Kazu0, Kazu1) = 0
				ch_Teki1_1_YW_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
				ch_Teki1_1_YW_V2_Val1_0_0_acnt(Kazu0, Kazu1) = 0
				'敵のタイプ、自機ボンボン衝突検知フラグ、経過数 
				ch_Teki1_1_YW_V2_Val1_0_0_stf(Kazu0, Kazu1) = 0
				ch_Teki1_1_YW_V2_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
				ch_Teki1_1_YW_V2_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
				'敵の表示有無→敵のアクティブ 
				ch_Teki1_1_YW_V2_Val1_0_0_active(Kazu0, Kazu1) = 0
			Next Kazu1
			ch_Teki1_1_YW_V2_Val1_0_0_cnt(Kazu0) = 0
		Next Kazu0
		
	End Sub
	
	''' <summary>
	''' Fills a slot only while it is inactive, so a call for a slot that is still flying changes
	''' nothing.
	''' </summary>
	Private Sub PutTeki1_1_YW_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		'タイプ５の場合 
		If ch_Teki1_1_YW_V2_Val1_0_0_active(Kazu0, Kazu1) = 0 Then 
			If m_Back_No = 5 Then 
				If 26 <= Kazu0 And Kazu0 <= 29 Then 
					If 0 <= Kazu1 And Kazu1 <= 19 Then 
						' For groups 26–29 the left slot appears at (Px-68, Py-34) and the right
						' at (Px+98, Py-34), 166 apart. In other cases x and y keep whatever they
						' held, normally the parked position.
						ch_Teki1_1_YW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 72 + 4
						ch_Teki1_1_YW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 + 31
					End If
					If 20 <= Kazu1 And Kazu1 <= 39 Then 
						ch_Teki1_1_YW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 72 + 170
						ch_Teki1_1_YW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 + 31
					End If
				End If 
				If 30 <= Kazu0 And Kazu0 <= 35 Then 
					If 0 <= Kazu1 And Kazu1 <= 19 Then 
						' For groups 30–35 the pair sits at (Px-31, Py-26) and (Px+61, Py-26), 92
						' apart.
						ch_Teki1_1_YW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 4
						ch_Teki1_1_YW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 55 + 29
					End If
					If 20 <= Kazu1 And Kazu1 <= 39 Then 
						ch_Teki1_1_YW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 96
						ch_Teki1_1_YW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 55 + 29
					End If
				End If 
			End If 
			
			'敵のスピード 
			If 0 <= Kazu1 And Kazu1 <= 39 Then ch_Teki1_1_YW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 12
			If 0 <= Kazu1 And Kazu1 <= 39 Then ch_Teki1_1_YW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 12
			
			'敵の進行方向、訓練、経過値（訓練停止時０）、経過数（訓練停止時０） 
			If 0 <= Kazu1 And Kazu1 <= 39 Then ch_Teki1_1_YW_V2_Val1_0_0_dr(Kazu0, Kazu1) = 3 * Pi / 2
			ch_Teki1_1_YW_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_YW_V2_Val1_0_0_acnt(Kazu0, Kazu1) = 0
			'敵のタイプ、自機ボンボン衝突検知フラグ、経過数 
			ch_Teki1_1_YW_V2_Val1_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_YW_V2_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_YW_V2_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			'敵の表示有無→敵のアクティブ 
			ch_Teki1_1_YW_V2_Val1_0_0_active(Kazu0, Kazu1) = 1
		End If

	End Sub
	
	''' <summary>
	''' Spawns slot i alone when the group counter equals 5*i; for example, slot 3 appears at count
	''' 15.
	''' </summary>
	Private Sub SetPtn1Teki1_1_YW_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		'敵の一機生成処理 
		'タイプ１パターン１組敵の登場 
		If ch_Teki1_1_YW_V2_Val1_0_0_cnt(Kazu0) = 5 * i Then PutTeki1_1_YW_V2_Val1_0_0(Kazu0, i)
	End Sub
	
	''' <summary>
	''' Spawns the mirrored pair i and 20+i together when the counter equals 4*i; for example, slots
	''' 5 and 25 appear at count 20.
	''' </summary>
	Private Sub SetPtn4Teki1_1_YW_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		'敵の一機生成処理 
		'タイプ１パターン１組敵の登場 
		If ch_Teki1_1_YW_V2_Val1_0_0_cnt(Kazu0) = 4 * i Then
			
			PutTeki1_1_YW_V2_Val1_0_0(Kazu0, i)
			PutTeki1_1_YW_V2_Val1_0_0(Kazu0, 20 + i)
		End If

	End Sub
	
	Private Sub SetTeki1_1_YW_V2_Val1_0_0(ByVal Kazu0 As Integer)
		' The counter rises before the checks, so the first call after Init sees 1.
		ch_Teki1_1_YW_V2_Val1_0_0_cnt(Kazu0) = ch_Teki1_1_YW_V2_Val1_0_0_cnt(Kazu0) + 1
		'まだ、発生数が余っていてしかも面数が何面かによって敵パターンが存在する時 
		Dim i1 As Integer
		If m_Back_No = 5 Then
			If 26 <= Kazu0 And Kazu0 <= 35 Then
				' In stage 5, groups 26–35 release pairs 1/21 through 19/39 at counts 4, 8 and so
				' on up to 76. A pair still active when its count comes round again is skipped by
				' PutTeki.
				For i1 = 0 To 19
					SetPtn4Teki1_1_YW_V2_Val1_0_0(Kazu0, i1)
				Next i1
				' Reaching 76 wraps the counter to 0, so the release sequence repeats every 76
				' calls.
				If ch_Teki1_1_YW_V2_Val1_0_0_cnt(Kazu0) >= 76 Then ch_Teki1_1_YW_V2_Val1_0_0_cnt(Kazu0) = 0
			End If
		End If
	End Sub
	
	''' <summary>
	''' Uses the same drt schedule as the Val0_0_0 family, but steers only stage-5 groups 26–35.
	''' </summary>
	Private Sub MoveTeki1_1_YW_V2_Val1_0_0()
		Dim i0, i1 As Integer
		For i0 = 0 To ch_Teki1_1_MAX
			For i1 = 0 To ch_Teki1_1_YW_V2_Val1_0_0_MAX
				If ch_Teki1_1_YW_V2_Val1_0_0_active(i0, i1) = 1 Then
					If m_Back_No = 5 Then
						If 26 <= i0 And i0 <= 35 Then
							'敵を動かす 
							ch_Teki1_1_YW_V2_Val1_0_0_drt(i0, i1) = ch_Teki1_1_YW_V2_Val1_0_0_drt(i0, i1) + 1
							If 0 <= i1 And i1 <= 19 Then
								' Left slots start at 220° and turn 13° per tick over ticks 4–13,
								' ending at 90°.
								If 1 <= ch_Teki1_1_YW_V2_Val1_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val1_0_0_drt(i0, i1) <= 3 Then ch_Teki1_1_YW_V2_Val1_0_0_dr(i0, i1) = 220 * Pi / 180
								
								If 4 <= ch_Teki1_1_YW_V2_Val1_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val1_0_0_drt(i0, i1) <= 13 Then ch_Teki1_1_YW_V2_Val1_0_0_dr(i0, i1) = ch_Teki1_1_YW_V2_Val1_0_0_dr(i0, i1) - 13 * Pi / 180
								
								If 24 <= ch_Teki1_1_YW_V2_Val1_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val1_0_0_drt(i0, i1) <= 300 Then ch_Teki1_1_YW_V2_Val1_0_0_dr(i0, i1) = ch_Teki1_1_YW_V2_Val1_0_0_dr(i0, i1) - 1.6 * Pi / 180
								
								If ch_Teki1_1_YW_V2_Val1_0_0_drt(i0, i1) >= 301 Then ch_Teki1_1_YW_V2_Val1_0_0_drt(i0, i1) = 0
								
							End If
							
							If 20 <= i1 And i1 <= 39 Then
								' Right slots start at -40° and gain 130° to reach the same 90°,
								' so each pair flies parallel during ticks 14–23 before the 1.6°
								' turns bend them apart.
								If 1 <= ch_Teki1_1_YW_V2_Val1_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val1_0_0_drt(i0, i1) <= 3 Then ch_Teki1_1_YW_V2_Val1_0_0_dr(i0, i1) = -40 * Pi / 180
								
								If 4 <= ch_Teki1_1_YW_V2_Val1_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val1_0_0_drt(i0, i1) <= 13 Then ch_Teki1_1_YW_V2_Val1_0_0_dr(i0, i1) = ch_Teki1_1_YW_V2_Val1_0_0_dr(i0, i1) + 13 * Pi / 180
								
								If 24 <= ch_Teki1_1_YW_V2_Val1_0_0_drt(i0, i1) And ch_Teki1_1_YW_V2_Val1_0_0_drt(i0, i1) <= 300 Then ch_Teki1_1_YW_V2_Val1_0_0_dr(i0, i1) = ch_Teki1_1_YW_V2_Val1_0_0_dr(i0, i1) + 1.6 * Pi / 180
								
								If ch_Teki1_1_YW_V2_Val1_0_0_drt(i0, i1) >= 301 Then ch_Teki1_1_YW_V2_Val1_0_0_drt(i0, i1) = 0
								
							End If
							
						End If
						
					End If
					'敵を動かす 
					ch_Teki1_1_YW_V2_Val1_0_0_x(i0, i1) = ch_Teki1_1_YW_V2_Val1_0_0_x(i0, i1) + ch_Teki1_1_YW_V2_Val1_0_0_dx(i0, i1) * Math.Cos(ch_Teki1_1_YW_V2_Val1_0_0_dr(i0, i1))
					' Moves dx along cos(dr) and dy along sin(dr); at 220° with speed 12 this
					' steps about -9.2 in x and -7.7 in y.
					ch_Teki1_1_YW_V2_Val1_0_0_y(i0, i1) = ch_Teki1_1_YW_V2_Val1_0_0_y(i0, i1) + ch_Teki1_1_YW_V2_Val1_0_0_dy(i0, i1) * Math.Sin(ch_Teki1_1_YW_V2_Val1_0_0_dr(i0, i1))
					'画面外に出た時の処理
					If ch_Teki1_1_YW_V2_Val1_0_0_x(i0, i1) <= -330 + WG Or ch_Teki1_1_YW_V2_Val1_0_0_x(i0, i1) >= B270 + WG + 330 Or ch_Teki1_1_YW_V2_Val1_0_0_y(i0, i1) <= -60 Or ch_Teki1_1_YW_V2_Val1_0_0_y(i0, i1) >= B480 + 60 Then 
						ch_Teki1_1_YW_V2_Val1_0_0_x(i0, i1) = B270 + 2550
						ch_Teki1_1_YW_V2_Val1_0_0_y(i0, i1) = (B480 - 10) / 2
						ch_Teki1_1_YW_V2_Val1_0_0_dx(i0, i1) = 0
						ch_Teki1_1_YW_V2_Val1_0_0_dy(i0, i1) = 0
						ch_Teki1_1_YW_V2_Val1_0_0_active(i0, i1) = 0
					End If
					'キャラクターの場合 
					'敵単体の処理の時のみ有効にする
					If ch_Teki1_1_YW_V2_Val1_0_0_x(i0, i1) > 0 Then 
						'自機ボンボンまだ有効にしているか敵を倒していない場合 
						'自機ボンボンの処理は、そのキャラクターを消してから行う 
						If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then 
							'衝突処理 
							'直撃判定１ 
							If ch_Jiki1_1_Px + 20 <= ch_Teki1_1_YW_V2_Val1_0_0_x(i0, i1) And ch_Teki1_1_YW_V2_Val1_0_0_x(i0, i1) <= ch_Jiki1_1_Px + 50 Then 
								' Uses the same 30 by 40 hit box as the Val0_0_0 family; it only
								' ever sets ch_Jiki1_1_BonBon to 1.
								If ch_Jiki1_1_Py + 30 <= ch_Teki1_1_YW_V2_Val1_0_0_y(i0, i1) And ch_Teki1_1_YW_V2_Val1_0_0_y(i0, i1) <= ch_Jiki1_1_Py + 70 Then 
									ch_Jiki1_1_BonBon = 1
								End If
								
							End If
							
						End If
						
					End If
					
				End If
				
			Next i1
			
		Next i0
		
	End Sub
End Class
