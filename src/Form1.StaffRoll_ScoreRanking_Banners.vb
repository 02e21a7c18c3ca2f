' Draws the ending sequence for background 6 and the stage banners for backgrounds 1 to 5 onto a
' work bitmap supplied by the caller. DrawStaffRoll1_1_1 places and scrolls a column of credit
' lines and leaves the text to DrawPtnStaffRoll1_1_1. DrawScoreRanking1_1_1 slides in a
' player-specific layer picture through DisplayPtnLayerImage1_1_1, draws a staggered two-column
' score table and passes a series of banner images to Draw_Text_2dCg1_1_1. Every routine is driven
' by the shared fields m_Back_No, m_GameTime and m_Jiki_No. The credit position fields persist
' between calls and are reset only on the tick where m_GameTime equals 2099.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Draws thirteen credit lines stacked 160 pixels apart below the point (ch_StaffRoll1_1_Px,
	''' ch_StaffRoll1_1_Py), using the caller's colour; it reads the position fields but never moves
	''' them.
	''' </summary>
	Private Sub DrawPtnStaffRoll1_1_1(ByVal CanvasWork As Bitmap, ByVal Cl_01 As System.Drawing.Color)
		Dim g As Graphics = Graphics.FromImage(CanvasWork)
		
		Dim Fnt01 As New Font("Geneva", 11, FontStyle.Bold)
		Dim Fnt02 As New Font("Geneva", 12, FontStyle.Bold)
		Dim SldBrsh01 As New SolidBrush(Cl_01)
		
		' Each block shakes its line only while the line's own drawn y lies between 160 and 320.
		' The first line is drawn at offset 0, so its band is Py 160..320. The line at offset 160k
		' uses the band shifted down by 160k, which gives the same on-screen y range. Both ends
		' are inclusive, so at a boundary such as Py = 0 two neighbouring lines shake together.
		If ch_StaffRoll1_1_Py >= 160 And ch_StaffRoll1_1_Py <= 320 Then
			' The jitter is the difference of two Rnd.Next(10) draws, taken separately for x and y
			' on every call, so the line shakes instead of sitting at a fixed offset.
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + Rnd.Next(10) - Rnd.Next(10))
			g.DrawString( _
			"STAFF ROLL", Fnt01, SldBrsh01, drwPnt)
		Else
			' Outside its band the line is drawn at its exact place, with no random offset.
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py)
			g.DrawString( _
			"STAFF ROLL", Fnt01, SldBrsh01, drwPnt)
		End If
		
		' Same pattern as the first line. The text sits 160 pixels lower, and the band moves 160
		' up in Py so that the shaking still happens at on-screen y 160..320.
		If ch_StaffRoll1_1_Py >= 0 And ch_StaffRoll1_1_Py <= 160 Then
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 160 + Rnd.Next(10) - Rnd.Next(10))
			g.DrawString( _
			"Programing   K. Sample", Fnt01, SldBrsh01, drwPnt)
		Else
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 160)
			g.DrawString( _
			"Programing   K. Sample", Fnt01, SldBrsh01, drwPnt)
		End If
		
		If ch_StaffRoll1_1_Py >= -160 And ch_StaffRoll1_1_Py <= 0 Then
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 320 + Rnd.Next(10) - Rnd.Next(10))
			g.DrawString( _
			"CG   Ken Sample", Fnt01, SldBrsh01, drwPnt)
		Else
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 320)
			g.DrawString( _
			"CG   Ken Sample", Fnt01, SldBrsh01, drwPnt)
		End If
		
		If ch_StaffRoll1_1_Py >= -320 And ch_StaffRoll1_1_Py <= -160 Then
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 480 + Rnd.Next(10) - Rnd.Next(10))
			g.DrawString( _
			"BGM  Kenna Quiet", Fnt01, SldBrsh01, drwPnt)
		Else
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 480)
			g.DrawString( _
			"BGM  Kenna Quiet", Fnt01, SldBrsh01, drwPnt)
		End If
		
		If ch_StaffRoll1_1_Py >= -480 And ch_StaffRoll1_1_Py <= -320 Then
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 640 + Rnd.Next(10) - Rnd.Next(10))
			g.DrawString( _
			"Produce  Kenn Beam", Fnt01, SldBrsh01, drwPnt)
		Else
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 640)
			g.DrawString( _
			"Produce  Kenn Beam", Fnt01, SldBrsh01, drwPnt)
		End If
		
		If ch_StaffRoll1_1_Py >= -640 And ch_StaffRoll1_1_Py <= -480 Then
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 800 + Rnd.Next(10) - Rnd.Next(10))
			g.DrawString( _
			"Text  Tomo", Fnt01, SldBrsh01, drwPnt)
		Else
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 800)
			g.DrawString( _
			"Text  Tomo", Fnt01, SldBrsh01, drwPnt)
		End If
		
		If ch_StaffRoll1_1_Py >= -800 And ch_StaffRoll1_1_Py <= -640 Then
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 960 + Rnd.Next(10) - Rnd.Next(10))
			g.DrawString( _
			"Test Play   Pat Player", Fnt01, SldBrsh01, drwPnt)
		Else
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 960)
			g.DrawString( _
			"Test Play   Pat Player", Fnt01, SldBrsh01, drwPnt)
		End If
		
		If ch_StaffRoll1_1_Py >= -960 And ch_StaffRoll1_1_Py <= -800 Then
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 1120 + Rnd.Next(10) - Rnd.Next(10))
			g.DrawString( _
			"Hp  FENNEFEN GAME WORLD", Fnt01, SldBrsh01, drwPnt)
		Else
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1120)
			g.DrawString( _
			"Hp  FENNEFEN GAME WORLD", Fnt01, SldBrsh01, drwPnt)
		End If
		
		If ch_StaffRoll1_1_Py >= -1120 And ch_StaffRoll1_1_Py <= -960 Then
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 1280 + Rnd.Next(10) - Rnd.Next(10))
			g.DrawString( _
			"Hp  FENNEFEN STG COM", Fnt01, SldBrsh01, drwPnt)
		Else
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1280)
			g.DrawString( _
			"Hp  FENNEFEN STG COM", Fnt01, SldBrsh01, drwPnt)
		End If
		
		If ch_StaffRoll1_1_Py >= -1280 And ch_StaffRoll1_1_Py <= -1120 Then
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 1440 + Rnd.Next(10) - Rnd.Next(10))
			g.DrawString( _
			"Hp  ONLINE PAT PLAYER RHYTHM", Fnt01, SldBrsh01, drwPnt)
		Else
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1440)
			g.DrawString( _
			"Hp  ONLINE PAT PLAYER RHYTHM", Fnt01, SldBrsh01, drwPnt)
		End If
		
		If ch_StaffRoll1_1_Py >= -1440 And ch_StaffRoll1_1_Py <= -1280 Then
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 1600 + Rnd.Next(10) - Rnd.Next(10))
			g.DrawString( _
			"Blog  FENNEFEN BLOG", Fnt01, SldBrsh01, drwPnt)
		Else
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1600)
			g.DrawString( _
			"Blog  FENNEFEN BLOG", Fnt01, SldBrsh01, drwPnt)
		End If
		
		If ch_StaffRoll1_1_Py >= -1600 And ch_StaffRoll1_1_Py <= -1440 Then
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 1760 + Rnd.Next(10) - Rnd.Next(10))
			g.DrawString( _
			"Ci-en  FENNEFEN", Fnt01, SldBrsh01, drwPnt)
		Else
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1760)
			g.DrawString( _
			"Ci-en  FENNEFEN", Fnt01, SldBrsh01, drwPnt)
		End If
		
		If ch_StaffRoll1_1_Py >= -1760 And ch_StaffRoll1_1_Py <= -1600 Then
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 1920 + Rnd.Next(10) - Rnd.Next(10))
			g.DrawString( _
			"(c)2025  FENNEFEN", Fnt01, SldBrsh01, drwPnt)
		Else
			Dim drwPnt As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1920)
			g.DrawString( _
			"(c)2025  FENNEFEN", Fnt01, SldBrsh01, drwPnt)
		End If
		
		' The font, brush and Graphics are created on every call, so they must be freed here each
		' frame to avoid leaking GDI handles.
		Fnt01.Dispose() : Fnt02.Dispose() : SldBrsh01.Dispose()
		g.Dispose()
	End Sub
	
	''' <summary>
	''' Runs the credit scroll on background 6 only. Tick 2099 places the column, and ticks 2100
	''' through 3100 draw it and move it up.
	''' </summary>
	Private Sub DrawStaffRoll1_1_1(ByVal CanvasWork As Bitmap)
		
		If m_Back_No = 6 Then
			
			' Resets the start point at exactly tick 2099: horizontally about 250 left of the
			' middle of B270, offset by WG, and vertically 100 pixels past B480. If that tick is
			' skipped, the scroll carries on from wherever the last run left the fields.
			If m_GameTime = 2099 Then
				ch_StaffRoll1_1_Px = B270 / 2 - 250 + WG
				ch_StaffRoll1_1_Py = B480 + 100
				ch_StaffRoll1_1_Dx = 0
				ch_StaffRoll1_1_Dy = 0
			End If
			
			If m_GameTime >= 2100 And m_GameTime <= 3100 Then
				
				' Player 1 gets yellow text and player 2 cyan. For any other m_Jiki_No nothing is
				' drawn, but the column still moves.
				If m_Jiki_No = 1 Then
					DrawPtnStaffRoll1_1_1(CanvasWork, Color.Yellow)
				End If
				
				If m_Jiki_No = 2 Then
					DrawPtnStaffRoll1_1_1(CanvasWork, Color.Cyan)
				End If
				
				ch_StaffRoll1_1_Px += 0
				' Moves 4 pixels up per call. Across the 1001 ticks of the window the column
				' climbs 4000 pixels, so the last line, at +1920, ends about 1980 pixels above
				' B480.
				ch_StaffRoll1_1_Py -= 4
				
			End If
			
		End If
		
	End Sub
	
	
	''' <summary>
	''' Draws the top-left 360×800 pixels of Img unscaled onto a fixed row. It enters from the
	''' right, holds, then leaves to the left, with the phase chosen by m_GameTime.
	''' </summary>
	Private Sub DisplayPtnLayerImage1_1_1(ByVal CanvasWork As Bitmap, ByVal Img As Image)
		Dim g As Graphics = Graphics.FromImage(CanvasWork)
		
		' Entry phase: x starts 400 pixels right of the rest position and moves 2 pixels left per
		' tick. At tick 201 the offset is +400, and at tick 400 it is 400 − 2·199 = +2.
		If m_GameTime >= 201 And m_GameTime <= 400 Then
			g.DrawImage(Img, _
			New Rectangle(New Point((B270 - 360) / 2 + WG + 200 + 400 - 2 * (m_GameTime - 201), (B480 - 800) / 2 + 200), New Size(360, 800)), _
			New Rectangle(New Point(0, 0), New Size(360, 800)), _
			GraphicsUnit.Pixel)
		End If
		
		' Hold phase: drawn at the rest position, (B270 − 360)/2 + WG + 200, for 800 ticks.
		If m_GameTime >= 401 And m_GameTime <= 1200 Then
			g.DrawImage(Img, _
			New Rectangle(New Point((B270 - 360) / 2 + WG + 200, (B480 - 800) / 2 + 200), New Size(360, 800)), _
			New Rectangle(New Point(0, 0), New Size(360, 800)), _
			GraphicsUnit.Pixel)
		End If
		
		' Exit phase: moves 2 pixels left per tick from the rest position, reaching −798 at tick
		' 1600. After that tick nothing is drawn.
		If m_GameTime >= 1201 And m_GameTime <= 1600 Then
			g.DrawImage(Img, _
			New Rectangle(New Point((B270 - 360) / 2 + WG + 200 - 2 * (m_GameTime - 1201), (B480 - 800) / 2 + 200), New Size(360, 800)), _
			New Rectangle(New Point(0, 0), New Size(360, 800)), _
			GraphicsUnit.Pixel)
		End If
		
		g.Dispose()
	End Sub
	
	
	''' <summary>
	''' Ending screen on background 6 for ticks 200 to 5800: the sliding layer picture, a
	''' score-ranking header, 24 score rows and a series of banner images.
	''' </summary>
	Private Sub DrawScoreRanking1_1_1(ByVal CanvasWork As Bitmap)
		Dim g As Graphics = Graphics.FromImage(CanvasWork)
		
		Dim Acc_n As Integer
		Dim AccTime As Integer
		
		If m_Back_No = 6 Then
			
			If m_GameTime >= 200 And m_GameTime <= 5800 Then
				
				If m_Jiki_No = 1 Then
					DisplayPtnLayerImage1_1_1(CanvasWork, PicLayerCg14.Image)
				End If
				
				If m_Jiki_No = 2 Then
					DisplayPtnLayerImage1_1_1(CanvasWork, PicLayerCg14_03.Image)
				End If
				
				' Copies the chosen player's score into the shared m_Score, which other code also
				' sees. For a player number other than 1 or 2, m_Score keeps its earlier value.
				If m_Jiki_No = 1 Then
					m_Score = m_Score_p1
				End If
				
				If m_Jiki_No = 2 Then
					m_Score = m_Score_p2
				End If
				
				
				' These two never change here. With Acc_n 400 and AccTime 0, the header shows from
				' tick 221 to 720 and each row's end tick drops by 400.
				Acc_n = 400
				AccTime = 0
				
				Dim ox As Integer
				Dim oy As Integer
				
				ox = 0 + WG + 100
				oy = 60
				
				Dim Fnt01 As New Font("Geneva", 10, FontStyle.Bold)
				
				Dim SldBrsh01 As New SolidBrush(Color.Yellow)
				
				Dim drwPnt As New Point(ox + 110 - 15, oy)
				
				' The header is drawn only for player 1 or 2, and uses a 10-point font.
				If m_GameTime >= 221 + AccTime And m_GameTime <= 1120 - Acc_n + AccTime Then
					
					If m_Jiki_No = 1 Then
						g.DrawString( _
						"1P SCORE RANKING", Fnt01, SldBrsh01, drwPnt)
					End If
					
					If m_Jiki_No = 2 Then
						g.DrawString( _
						"2P SCORE RANKING", Fnt01, SldBrsh01, drwPnt)
					End If
					
				End If
				
				' Swaps in the 8-point row font and a fresh brush. The earlier objects are
				' disposed first so that nothing leaks when the variables are reassigned.
				Fnt01.Dispose() : SldBrsh01.Dispose()
				Fnt01 = New Font("Geneva", 8, FontStyle.Bold)
				Dim Fnt02 As New Font("Geneva", 20, FontStyle.Bold)
				
				SldBrsh01 = New SolidBrush(Color.Yellow)
				
				' Left column. Row n sits at y = oy + 50n and x = ox + 20 + 5n, so the rows form a
				' slant that leans 5 pixels right per row.
				Dim drwPnt01 As New Point(ox + 20 + 5, oy + 50)
				Dim drwPnt02 As New Point(ox + 20 + 10, oy + 100)
				Dim drwPnt03 As New Point(ox + 20 + 15, oy + 150)
				Dim drwPnt04 As New Point(ox + 20 + 20, oy + 200)
				Dim drwPnt05 As New Point(ox + 20 + 25, oy + 250)
				Dim drwPnt06 As New Point(ox + 20 + 30, oy + 300)
				Dim drwPnt07 As New Point(ox + 20 + 35, oy + 350)
				Dim drwPnt08 As New Point(ox + 20 + 40, oy + 400)
				Dim drwPnt09 As New Point(ox + 20 + 45, oy + 450)
				Dim drwPnt10 As New Point(ox + 20 + 50, oy + 500)
				Dim drwPnt11 As New Point(ox + 20 + 55, oy + 550)
				Dim drwPnt12 As New Point(ox + 20 + 60, oy + 600)
				
				' Right column: the same slanted positions moved 150 pixels right. It repeats the
				' left column's values and timing.
				Dim drwPnt13 As New Point(ox + 20 + 5 + 150, oy + 50)
				Dim drwPnt14 As New Point(ox + 20 + 10 + 150, oy + 100)
				Dim drwPnt15 As New Point(ox + 20 + 15 + 150, oy + 150)
				Dim drwPnt16 As New Point(ox + 20 + 20 + 150, oy + 200)
				Dim drwPnt17 As New Point(ox + 20 + 25 + 150, oy + 250)
				Dim drwPnt18 As New Point(ox + 20 + 30 + 150, oy + 300)
				Dim drwPnt19 As New Point(ox + 20 + 35 + 150, oy + 350)
				Dim drwPnt20 As New Point(ox + 20 + 40 + 150, oy + 400)
				Dim drwPnt21 As New Point(ox + 20 + 45 + 150, oy + 450)
				Dim drwPnt22 As New Point(ox + 20 + 50 + 150, oy + 500)
				Dim drwPnt23 As New Point(ox + 20 + 55 + 150, oy + 550)
				Dim drwPnt24 As New Point(ox + 20 + 60 + 150, oy + 600)
				
				' Row n appears at tick 221 + 20n and disappears at tick 720 − 10n. So rows fill
				' in top-down every 20 ticks and clear bottom-up every 10 ticks. For example, row
				' 1 shows from 241 to 710 and row 12 from 461 to 600.
				If m_GameTime >= 241 + AccTime And m_GameTime <= 1110 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_01 : " + Str(m_Score), Fnt01, SldBrsh01, drwPnt01)
				End If
				
				' Each row subtracts a further 322 from m_Score, so row n shows m_Score − 322(n −
				' 1). With a score of 10000, row 12 shows 10000 − 3542 = 6458. Small scores give
				' negative rows, and Str adds a leading space before non-negative values.
				If m_GameTime >= 261 + AccTime And m_GameTime <= 1100 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_02 : " + Str(m_Score - 322), Fnt01, SldBrsh01, drwPnt02)
				End If
				
				If m_GameTime >= 281 + AccTime And m_GameTime <= 1090 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_03 : " + Str(m_Score - 644), Fnt01, SldBrsh01, drwPnt03)
				End If
				
				If m_GameTime >= 301 + AccTime And m_GameTime <= 1080 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_04 : " + Str(m_Score - 966), Fnt01, SldBrsh01, drwPnt04)
				End If
				
				If m_GameTime >= 321 + AccTime And m_GameTime <= 1070 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_05 : " + Str(m_Score - 1288), Fnt01, SldBrsh01, drwPnt05)
				End If
				
				If m_GameTime >= 341 + AccTime And m_GameTime <= 1060 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_06 : " + Str(m_Score - 1610), Fnt01, SldBrsh01, drwPnt06)
				End If
				
				If m_GameTime >= 361 + AccTime And m_GameTime <= 1050 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_07 : " + Str(m_Score - 1932), Fnt01, SldBrsh01, drwPnt07)
				End If
				
				If m_GameTime >= 381 + AccTime And m_GameTime <= 1040 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_08 : " + Str(m_Score - 2254), Fnt01, SldBrsh01, drwPnt08)
				End If
				
				If m_GameTime >= 401 + AccTime And m_GameTime <= 1030 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_09 : " + Str(m_Score - 2576), Fnt01, SldBrsh01, drwPnt09)
				End If
				
				If m_GameTime >= 421 + AccTime And m_GameTime <= 1020 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_10 : " + Str(m_Score - 2898), Fnt01, SldBrsh01, drwPnt10)
				End If
				
				If m_GameTime >= 441 + AccTime And m_GameTime <= 1010 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_11 : " + Str(m_Score - 3220), Fnt01, SldBrsh01, drwPnt11)
				End If
				
				If m_GameTime >= 461 + AccTime And m_GameTime <= 1000 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_12 : " + Str(m_Score - 3542), Fnt01, SldBrsh01, drwPnt12)
				End If
				
				If m_GameTime >= 241 + AccTime And m_GameTime <= 1110 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_13 : " + Str(m_Score), Fnt01, SldBrsh01, drwPnt13)
				End If
				
				If m_GameTime >= 261 + AccTime And m_GameTime <= 1100 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_14 : " + Str(m_Score - 322), Fnt01, SldBrsh01, drwPnt14)
				End If
				
				If m_GameTime >= 281 + AccTime And m_GameTime <= 1090 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_15 : " + Str(m_Score - 644), Fnt01, SldBrsh01, drwPnt15)
				End If
				
				If m_GameTime >= 301 + AccTime And m_GameTime <= 1080 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_16 : " + Str(m_Score - 966), Fnt01, SldBrsh01, drwPnt16)
				End If
				
				If m_GameTime >= 321 + AccTime And m_GameTime <= 1070 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_17 : " + Str(m_Score - 1288), Fnt01, SldBrsh01, drwPnt17)
				End If
				
				If m_GameTime >= 341 + AccTime And m_GameTime <= 1060 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_18 : " + Str(m_Score - 1610), Fnt01, SldBrsh01, drwPnt18)
				End If
				
				If m_GameTime >= 361 + AccTime And m_GameTime <= 1050 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_19 : " + Str(m_Score - 1932), Fnt01, SldBrsh01, drwPnt19)
				End If
				
				If m_GameTime >= 381 + AccTime And m_GameTime <= 1040 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_20 : " + Str(m_Score - 2254), Fnt01, SldBrsh01, drwPnt20)
				End If
				
				If m_GameTime >= 401 + AccTime And m_GameTime <= 1030 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_21 : " + Str(m_Score - 2576), Fnt01, SldBrsh01, drwPnt21)
				End If
				
				If m_GameTime >= 421 + AccTime And m_GameTime <= 1020 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_22 : " + Str(m_Score - 2898), Fnt01, SldBrsh01, drwPnt22)
				End If
				
				If m_GameTime >= 441 + AccTime And m_GameTime <= 1010 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_23 : " + Str(m_Score - 3220), Fnt01, SldBrsh01, drwPnt23)
				End If
				
				If m_GameTime >= 461 + AccTime And m_GameTime <= 1000 - Acc_n + AccTime Then
					g.DrawString( _
					"SC_NO_24 : " + Str(m_Score - 3542), Fnt01, SldBrsh01, drwPnt24)
				End If
				
				' These calls run on every tick from 200 to 5800, each pairing a banner image with
				' a number. The numbers rise in the order of the calls, from 300 to 5550.
				Draw_Text_2dCg1_1_1(CanvasWork, PicText_EiroStage_1_1.Image, 300)
				Draw_Text_2dCg1_1_1(CanvasWork, PicText_CGOA_1_1.Image, 550)
				
				Draw_Text_2dCg1_1_1(CanvasWork, PicText_AllClear_1_1.Image, 900)
				Draw_Text_2dCg1_1_1(CanvasWork, PicText_GoodShooter_1_1.Image, 1200)
				Draw_Text_2dCg1_1_1(CanvasWork, PicText_ThankYou_1_1.Image, 1500)
				Draw_Text_2dCg1_1_1(CanvasWork, PicText_SMSG_1_1.Image, 1800)
				Draw_Text_2dCg1_1_1(CanvasWork, PicText_GreatCombat_1_1.Image, 2100)
				Draw_Text_2dCg1_1_1(CanvasWork, PicText_EnemyRoll_1_1.Image, 2400)
				Draw_Text_2dCg1_1_1(CanvasWork, PicText_FinalEnemy_1_1.Image, 3400)
				Draw_Text_2dCg1_1_1(CanvasWork, PicText_EndEnemyRoll_1_1.Image, 5300)
				Draw_Text_2dCg1_1_1(CanvasWork, PicText_CGCA_1_1.Image, 5550)
				' Frees the row font, the unused larger font and the brush inside the branch that
				' created them. The Graphics is freed at the end of the method for every path.
				Fnt01.Dispose() : Fnt02.Dispose() : SldBrsh01.Dispose()
				
			End If
			
		End If
		
		g.Dispose()
	End Sub
	
	
	''' <summary>
	''' Stage-end banner. Backgrounds 1, 2, 4 and 5 pass 4820, background 3 passes 4420, and any
	''' other background draws nothing.
	''' </summary>
	Private Sub Display_NextStage1_1_1(ByVal CanvasWork As Bitmap)
		
		If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 5 Then
			Draw_Text_2dCg1_1_1(CanvasWork, PicText_NextStage_1_1.Image, 4820)
		End If
		
		If m_Back_No = 3 Then
			Draw_Text_2dCg1_1_1(CanvasWork, PicText_NextStage_1_1.Image, 4420)
		End If
		
	End Sub
	
	''' <summary>
	''' Game-clear banner. It follows the same split as Display_NextStage1_1_1, and its values are
	''' 220 lower for both groups: 4600 and 4200.
	''' </summary>
	Private Sub Display_GameClear1_1_1(ByVal CanvasWork As Bitmap)
		
		If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 5 Then
			Draw_Text_2dCg1_1_1(CanvasWork, PicText_GameClear_1_1.Image, 4600)
		End If
		
		If m_Back_No = 3 Then
			Draw_Text_2dCg1_1_1(CanvasWork, PicText_GameClear_1_1.Image, 4200)
		End If
		
	End Sub
	
	Private Sub Display_GameWarning1_1_1(ByVal CanvasWork As Bitmap)
		
		' And binds tighter than Or, so this reads as 1 ≤ m_Back_No ≤ 4, or m_Back_No = 5. That
		' covers backgrounds 1 through 5, and all of them pass 3020.
		If m_Back_No >= 1 And m_Back_No <= 4 Or m_Back_No = 5 Then
			Draw_Text_2dCg1_1_1(CanvasWork, PicText_Warning_1_1.Image, 3020)
		End If
		
	End Sub
	
End Class
