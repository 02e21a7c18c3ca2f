' Spawns enemies on fixed timetables for stages three to six and draws the ending roll of images,
' all driven by the shared tick counter m_GameTime. Each Put_GameNo routine acts only when
' m_Back_No equals its stage number. Each of its PutTeki1_1p calls fires only on the tick where
' m_GameTime exactly equals the listed value, so calling every routine in turn runs just the
' current stage's schedule. DisplayText_CdCg01 splits stage-6 ticks 1001 to 3000 into 200-tick
' windows. It hands each window's base to DisplayCdCg1_1_1, which turns it into a local tick from
' 1 to 200 that selects the animation phase. Option Strict Off lets the Double results of the /
' divisions be passed on without explicit conversion.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	'===================================================================================
	'=  PG No.42  グローバル変数の定義  Form1.vb
	'===================================================================================

	'=================================================================================
	'=  PG No.52  敵キャラをPutする  Form1.Vb
	'=================================================================================

	Private Sub Put_GameNo03()
		' Stage 3 timetable. Every x is an offset from the shared centre (B270 - 30) / 2 + WG.
		' Mirrored pairs use equal offsets of opposite sign a few ticks apart: ticks 790 and 800
		' put indices 4 and 5 at -210 and +210. All entries start at y -300, and all but index 56
		' pass 4, 4 as the last two arguments.
		If m_Back_No = 3 Then
			If (m_GameTime = 600) Then PutTeki1_1p(0, (B270 - 30) / 2 + WG, -300, 4, 4)
			If (m_GameTime = 650) Then PutTeki1_1p(1, (B270 - 30) / 2 + WG - 90, -300, 4, 4)
			If (m_GameTime = 685) Then PutTeki1_1p(2, (B270 - 30) / 2 + WG + 90, -300, 4, 4)
			If (m_GameTime = 740) Then PutTeki1_1p(3, (B270 - 30) / 2 + WG, -300, 4, 4)
			If (m_GameTime = 790) Then PutTeki1_1p(4, (B270 - 30) / 2 + WG - 210, -300, 4, 4)
			If (m_GameTime = 800) Then PutTeki1_1p(5, (B270 - 30) / 2 + WG + 210, -300, 4, 4)
			If (m_GameTime = 860) Then PutTeki1_1p(6, (B270 - 30) / 2 + WG, -300, 4, 4)
			If (m_GameTime = 910) Then PutTeki1_1p(7, (B270 - 30) / 2 + WG - 210, -300, 4, 4)
			If (m_GameTime = 920) Then PutTeki1_1p(8, (B270 - 30) / 2 + WG + 210, -300, 4, 4)
			If (m_GameTime = 970) Then PutTeki1_1p(9, (B270 - 30) / 2 + WG, -300, 4, 4)
			If (m_GameTime = 1050) Then PutTeki1_1p(10, (B270 - 30) / 2 + WG, -300, 4, 4)
			If (m_GameTime = 1150) Then PutTeki1_1p(11, (B270 - 30) / 2 + WG - 140, -300, 4, 4)
			If (m_GameTime = 1160) Then PutTeki1_1p(12, (B270 - 30) / 2 + WG + 140, -300, 4, 4)
			If (m_GameTime = 1290) Then PutTeki1_1p(13, (B270 - 30) / 2 + WG, -300, 4, 4)
			If (m_GameTime = 1400) Then PutTeki1_1p(14, (B270 - 30) / 2 + WG - 140, -300, 4, 4)
			If (m_GameTime = 1410) Then PutTeki1_1p(15, (B270 - 30) / 2 + WG + 140, -300, 4, 4)
			If (m_GameTime = 1530) Then PutTeki1_1p(16, (B270 - 30) / 2 + WG, -300, 4, 4)
			If (m_GameTime = 1700) Then PutTeki1_1p(17, (B270 - 30) / 2 + WG - 140, -300, 4, 4)
			If (m_GameTime = 1710) Then PutTeki1_1p(18, (B270 - 30) / 2 + WG + 140, -300, 4, 4)
			If (m_GameTime = 1880) Then PutTeki1_1p(19, (B270 - 30) / 2 + WG, -300, 4, 4)
			' Indices 26 and 28 are passed here and again at ticks 2520 and 2530 with the same
			' offsets, so PutTeki1_1p receives those first arguments twice in this stage.
			If (m_GameTime = 1990) Then PutTeki1_1p(26, (B270 - 30) / 2 + WG - 210, -300, 4, 4)
			If (m_GameTime = 2000) Then PutTeki1_1p(28, (B270 - 30) / 2 + WG + 210, -300, 4, 4)
			If (m_GameTime = 2050) Then PutTeki1_1p(20, (B270 - 30) / 2 + WG, -300, 4, 4)
			If (m_GameTime = 2220) Then PutTeki1_1p(21, (B270 - 30) / 2 + WG - 160, -300, 4, 4)
			If (m_GameTime = 2260) Then PutTeki1_1p(22, (B270 - 30) / 2 + WG + 160, -300, 4, 4)
			If (m_GameTime = 2400) Then PutTeki1_1p(23, (B270 - 30) / 2 + WG - 190, -300, 4, 4)
			If (m_GameTime = 2440) Then PutTeki1_1p(24, (B270 - 30) / 2 + WG + 190, -300, 4, 4)
			If (m_GameTime = 2520) Then PutTeki1_1p(26, (B270 - 30) / 2 + WG - 210, -300, 4, 4)
			If (m_GameTime = 2530) Then PutTeki1_1p(28, (B270 - 30) / 2 + WG + 210, -300, 4, 4)
			If (m_GameTime = 2580) Then PutTeki1_1p(25, (B270 - 30) / 2 + WG, -300, 4, 4)
			If (m_GameTime = 2700) Then PutTeki1_1p(30, (B270 - 30) / 2 + WG, -300, 4, 4)
			If (m_GameTime = 2750) Then PutTeki1_1p(31, (B270 - 30) / 2 + WG - 210, -300, 4, 4)
			If (m_GameTime = 2760) Then PutTeki1_1p(32, (B270 - 30) / 2 + WG + 210, -300, 4, 4)
			If (m_GameTime = 2840) Then PutTeki1_1p(33, (B270 - 30) / 2 + WG, -300, 4, 4)
			If (m_GameTime = 2890) Then PutTeki1_1p(34, (B270 - 30) / 2 + WG - 210, -300, 4, 4)
			If (m_GameTime = 2900) Then PutTeki1_1p(35, (B270 - 30) / 2 + WG + 210, -300, 4, 4)
			If (m_GameTime = 2960) Then PutTeki1_1p(36, (B270 - 30) / 2 + WG, -300, 4, 4)
			If (m_GameTime = 3000) Then PutTeki1_1p(37, (B270 - 30) / 2 + WG - 210, -300, 4, 4)
			If (m_GameTime = 3010) Then PutTeki1_1p(38, (B270 - 30) / 2 + WG + 210, -300, 4, 4)
			If (m_GameTime = 3060) Then PutTeki1_1p(39, (B270 - 30) / 2 + WG, -300, 4, 4)

			If (m_GameTime = 3200) Then PutTeki1_1p(40, (B270 - 30) / 2 + WG, -300, 4, 4)
			If (m_GameTime = 3300) Then PutTeki1_1p(41, (B270 - 30) / 2 + WG - 160, -300, 4, 4)
			If (m_GameTime = 3310) Then PutTeki1_1p(42, (B270 - 30) / 2 + WG + 160, -300, 4, 4)
			If (m_GameTime = 3410) Then PutTeki1_1p(43, (B270 - 30) / 2 + WG, -300, 4, 4)
			If (m_GameTime = 3460) Then PutTeki1_1p(44, (B270 - 30) / 2 + WG - 160, -300, 4, 4)
			If (m_GameTime = 3470) Then PutTeki1_1p(45, (B270 - 30) / 2 + WG + 160, -300, 4, 4)
			' Tick 3460 matches both this line and the one above, so indices 44 and 56 are placed
			' on the same tick. Index 56 gets 2, 2 instead of 4, 4.
			If (m_GameTime = 3460) Then PutTeki1_1p(56, (B270 - 30) / 2 + WG, -300, 2, 2)
			' With m_Boss_Game_On = 1, reaching tick 212 sets the counter to 3455, which skips
			' every scheduled time from 213 to 3454. If the counter then keeps counting up by one,
			' it reaches 3460 and places index 56, and in this stage index 44 as well.
			If (m_Boss_Game_On = 1) Then If (m_GameTime = 212) Then m_GameTime = 3455
		End If
	End Sub

	Private Sub Put_GameNo04()
		' Stage 4 mixes top entries at y -300 with flank entries at ±380 from the centre and y
		' 300, 100 or 200. Its last two arguments drop from 4, 4 to 3, 3, then to 2, 2, and
		' finally to 1, 1 for index 56.
		If m_Back_No = 4 Then
			If (m_GameTime = 600) Then PutTeki1_1p(0, (B270 - 30) / 2 + WG - 100, -300, 4, 4)
			If (m_GameTime = 640) Then PutTeki1_1p(1, (B270 - 30) / 2 + WG - 120 - 60, -300, 4, 4)
			If (m_GameTime = 680) Then PutTeki1_1p(2, (B270 - 30) / 2 + WG + 120 - 60, -300, 4, 4)
			If (m_GameTime = 720) Then PutTeki1_1p(3, (B270 - 30) / 2 + WG - 130, -300, 4, 4)

			If (m_GameTime = 800) Then PutTeki1_1p(4, (B270 - 30) / 2 + WG, -300, 3, 3)
			If (m_GameTime = 850) Then PutTeki1_1p(7, (B270 - 30) / 2 + WG - 210, -300, 3, 3)
			If (m_GameTime = 850) Then PutTeki1_1p(10, (B270 - 30) / 2 + WG + 210, -300, 3, 3)
			If (m_GameTime = 950) Then PutTeki1_1p(13, (B270 - 30) / 2 + WG, -300, 3, 3)
			If (m_GameTime = 1050) Then PutTeki1_1p(5, (B270 - 30) / 2 + WG, -300, 3, 3)
			If (m_GameTime = 1100) Then PutTeki1_1p(8, (B270 - 30) / 2 + WG - 210, -300, 3, 3)
			If (m_GameTime = 1100) Then PutTeki1_1p(11, (B270 - 30) / 2 + WG + 210, -300, 3, 3)
			If (m_GameTime = 1200) Then PutTeki1_1p(14, (B270 - 30) / 2 + WG, -300, 3, 3)
			If (m_GameTime = 1300) Then PutTeki1_1p(6, (B270 - 30) / 2 + WG, -300, 3, 3)
			If (m_GameTime = 1350) Then PutTeki1_1p(9, (B270 - 30) / 2 + WG - 210, -300, 3, 3)
			If (m_GameTime = 1350) Then PutTeki1_1p(12, (B270 - 30) / 2 + WG + 210, -300, 3, 3)
			If (m_GameTime = 1450) Then PutTeki1_1p(15, (B270 - 30) / 2 + WG, -300, 3, 3)

			' Ticks 1600 and 1650 each place one enemy at -380 and one at +380, both at y 300. The
			' same left/right pairing repeats at y 100 on ticks 1700 and 1750.
			If (m_GameTime = 1600) Then PutTeki1_1p(16, (B270 - 30) / 2 - 380 + WG, 300, 4, 4)
			If (m_GameTime = 1650) Then PutTeki1_1p(17, (B270 - 30) / 2 - 380 + WG, 300, 4, 4)
			If (m_GameTime = 1600) Then PutTeki1_1p(18, (B270 - 30) / 2 + 380 + WG, 300, 4, 4)
			If (m_GameTime = 1650) Then PutTeki1_1p(19, (B270 - 30) / 2 + 380 + WG, 300, 4, 4)

			If (m_GameTime = 1700) Then PutTeki1_1p(20, (B270 - 30) / 2 - 380 + WG, 100, 4, 4)
			If (m_GameTime = 1750) Then PutTeki1_1p(21, (B270 - 30) / 2 - 380 + WG, 100, 4, 4)
			If (m_GameTime = 1700) Then PutTeki1_1p(24, (B270 - 30) / 2 + 380 + WG, 100, 4, 4)
			If (m_GameTime = 1750) Then PutTeki1_1p(25, (B270 - 30) / 2 + 380 + WG, 100, 4, 4)

			' Tick 1750 also matches the two lines above, so three placements happen on this tick:
			' indices 21 and 25 on the flanks and index 28 at the centre.
			If (m_GameTime = 1750) Then PutTeki1_1p(28, (B270 - 30) / 2 + WG, -300, 3, 3)
			If (m_GameTime = 1900) Then PutTeki1_1p(29, (B270 - 30) / 2 + WG - 90, -300, 3, 3)
			If (m_GameTime = 2050) Then PutTeki1_1p(30, (B270 - 30) / 2 + WG + 90, -300, 3, 3)

			' One If covers the three placements of tick 2200: flank indices 22 and 26 at y 200,
			' and centre index 31 from the top.
			If (m_GameTime = 2200) Then
				PutTeki1_1p(22, (B270 - 30) / 2 - 380 + WG, 200, 4, 4)
				PutTeki1_1p(26, (B270 - 30) / 2 + 380 + WG, 200, 4, 4)
				PutTeki1_1p(31, (B270 - 30) / 2 + WG, -300, 3, 3)
			End If
			If (m_GameTime = 2350) Then PutTeki1_1p(32, (B270 - 30) / 2 + WG, -300, 3, 3)

			If (m_GameTime = 2550) Then PutTeki1_1p(33, (B270 - 30) / 2 + WG - 70, -300, 3, 3)
			If (m_GameTime = 2750) Then PutTeki1_1p(34, (B270 - 30) / 2 + WG + 70, -300, 3, 3)
			If (m_GameTime = 2950) Then PutTeki1_1p(35, (B270 - 30) / 2 + WG, -300, 3, 3)
			If (m_GameTime = 3070) Then PutTeki1_1p(36, (B270 - 30) / 2 + WG, -300, 2, 2)
			If (m_GameTime = 3350) Then PutTeki1_1p(37, (B270 - 30) / 2 + WG - 262, -300, 2, 2)
			If (m_GameTime = 3350) Then PutTeki1_1p(38, (B270 - 30) / 2 + WG + 262, -300, 2, 2)
			' Index 56 gets 1, 1 here and is reached by the boss jump below, as in stage 3. Unlike
			' stage 3, no other entry in this stage shares tick 3460.
			If (m_GameTime = 3460) Then PutTeki1_1p(56, (B270 - 30) / 2 + WG, -300, 1, 1)
			If (m_Boss_Game_On = 1) Then If (m_GameTime = 212) Then m_GameTime = 3455
		End If
	End Sub

	Private Sub Put_GameNo05()
		' Stage 5 alternates single centre entries with ±210 pairs that share one tick. It then
		' adds flank waves, ±172 pairs and repeated rounds of pair, centre and pair.
		If m_Back_No = 5 Then
			If (m_GameTime = 600) Then PutTeki1_1p(0, (B270 - 30) / 2 + WG, -300, 4, 4)
			If (m_GameTime = 640) Then PutTeki1_1p(1, (B270 - 30) / 2 + WG - 90, -300, 4, 4)
			If (m_GameTime = 680) Then PutTeki1_1p(2, (B270 - 30) / 2 + WG + 90, -300, 4, 4)
			If (m_GameTime = 720) Then PutTeki1_1p(3, (B270 - 30) / 2 + WG + 45, -300, 4, 4)

			If (m_GameTime = 800) Then PutTeki1_1p(4, (B270 - 30) / 2 + WG, -300, 3, 3)
			If (m_GameTime = 850) Then PutTeki1_1p(7, (B270 - 30) / 2 + WG - 210, -300, 3, 3)
			If (m_GameTime = 850) Then PutTeki1_1p(10, (B270 - 30) / 2 + WG + 210, -300, 3, 3)
			If (m_GameTime = 930) Then PutTeki1_1p(13, (B270 - 30) / 2 + WG, -300, 3, 3)

			If (m_GameTime = 1010) Then PutTeki1_1p(16, (B270 - 30) / 2 + WG - 210, -300, 3, 3)
			If (m_GameTime = 1010) Then PutTeki1_1p(17, (B270 - 30) / 2 + WG + 210, -300, 3, 3)
			If (m_GameTime = 1100) Then PutTeki1_1p(5, (B270 - 30) / 2 + WG, -300, 3, 3)
			If (m_GameTime = 1150) Then PutTeki1_1p(8, (B270 - 30) / 2 + WG - 210, -300, 3, 3)
			If (m_GameTime = 1150) Then PutTeki1_1p(11, (B270 - 30) / 2 + WG + 210, -300, 3, 3)
			If (m_GameTime = 1230) Then PutTeki1_1p(14, (B270 - 30) / 2 + WG, -300, 3, 3)

			If (m_GameTime = 1310) Then PutTeki1_1p(18, (B270 - 30) / 2 + WG - 210, -300, 3, 3)
			If (m_GameTime = 1310) Then PutTeki1_1p(19, (B270 - 30) / 2 + WG + 210, -300, 3, 3)
			If (m_GameTime = 1400) Then PutTeki1_1p(6, (B270 - 30) / 2 + WG, -300, 3, 3)
			If (m_GameTime = 1450) Then PutTeki1_1p(9, (B270 - 30) / 2 + WG - 210, -300, 3, 3)
			If (m_GameTime = 1450) Then PutTeki1_1p(12, (B270 - 30) / 2 + WG + 210, -300, 3, 3)
			If (m_GameTime = 1530) Then PutTeki1_1p(15, (B270 - 30) / 2 + WG, -300, 3, 3)

			'1分半　奇数から来る敵
			If (m_GameTime = 1500) Then PutTeki1_1p(20, (B270 - 30) / 2 - 380 + WG, 300, 4, 4)
			' This flank wave at ticks 1500, 1550 and 1600 overlaps the centre schedule above, so
			' index 15 is placed at tick 1530 while the wave is still arriving.
			If (m_GameTime = 1550) Then PutTeki1_1p(21, (B270 - 30) / 2 - 380 + WG, 300, 4, 4)
			If (m_GameTime = 1600) Then PutTeki1_1p(22, (B270 - 30) / 2 - 380 + WG, 300, 4, 4)
			If (m_GameTime = 1500) Then PutTeki1_1p(23, (B270 - 30) / 2 + 380 + WG, 300, 4, 4)
			If (m_GameTime = 1550) Then PutTeki1_1p(24, (B270 - 30) / 2 + 380 + WG, 300, 4, 4)
			If (m_GameTime = 1600) Then PutTeki1_1p(25, (B270 - 30) / 2 + 380 + WG, 300, 4, 4)

			'2分
			If (m_GameTime = 1730) Then PutTeki1_1p(26, (B270 - 30) / 2 + WG, -300, 3, 3)
			' Each ±172 pair follows a centre entry by 100 ticks, and the next centre entry comes
			' 120 ticks after the pair: 1730, 1830, 1950, 2050, 2170, 2270, 2390.
			If (m_GameTime = 1830) Then
				PutTeki1_1p(30, (B270 - 30) / 2 + WG - 172, -300, 3, 3)
				PutTeki1_1p(33, (B270 - 30) / 2 + WG + 172, -300, 3, 3)
			End If
			If (m_GameTime = 1950) Then PutTeki1_1p(27, (B270 - 30) / 2 + WG, -300, 3, 3)
			If (m_GameTime = 2050) Then
				PutTeki1_1p(31, (B270 - 30) / 2 + WG - 172, -300, 3, 3)
				PutTeki1_1p(34, (B270 - 30) / 2 + WG + 172, -300, 3, 3)
			End If
			If (m_GameTime = 2170) Then PutTeki1_1p(28, (B270 - 30) / 2 + WG, -300, 3, 3)
			If (m_GameTime = 2270) Then
				PutTeki1_1p(32, (B270 - 30) / 2 + WG - 172, -300, 3, 3)
				PutTeki1_1p(35, (B270 - 30) / 2 + WG + 172, -300, 3, 3)
			End If
			If (m_GameTime = 2390) Then PutTeki1_1p(29, (B270 - 30) / 2 + WG, -300, 3, 3)

			'3分
			If (m_GameTime = 2500) Then PutTeki1_1p(36, (B270 - 30) / 2 + WG - 210, -300, 3, 3)
			' The rounds repeat every 260 ticks, starting at 2500, 2760, 3020 and 3280. Each round
			' is a ±210 pair, a centre entry 80 ticks later, then another ±210 pair 80 ticks after
			' that. The last round stops at its centre entry (3360).
			If (m_GameTime = 2500) Then PutTeki1_1p(40, (B270 - 30) / 2 + WG + 210, -300, 3, 3)
			If (m_GameTime = 2580) Then PutTeki1_1p(44, (B270 - 30) / 2 + WG, -300, 3, 3)
			If (m_GameTime = 2660) Then PutTeki1_1p(48, (B270 - 30) / 2 + WG - 210, -300, 3, 3)
			If (m_GameTime = 2660) Then PutTeki1_1p(51, (B270 - 30) / 2 + WG + 210, -300, 3, 3)

			If (m_GameTime = 2760) Then PutTeki1_1p(37, (B270 - 30) / 2 + WG - 210, -300, 3, 3)
			If (m_GameTime = 2760) Then PutTeki1_1p(41, (B270 - 30) / 2 + WG + 210, -300, 3, 3)
			If (m_GameTime = 2840) Then PutTeki1_1p(45, (B270 - 30) / 2 + WG, -300, 3, 3)
			If (m_GameTime = 2920) Then PutTeki1_1p(49, (B270 - 30) / 2 + WG - 210, -300, 3, 3)
			If (m_GameTime = 2920) Then PutTeki1_1p(52, (B270 - 30) / 2 + WG + 210, -300, 3, 3)

			If (m_GameTime = 3020) Then PutTeki1_1p(38, (B270 - 30) / 2 + WG - 210, -300, 3, 3)
			If (m_GameTime = 3020) Then PutTeki1_1p(42, (B270 - 30) / 2 + WG + 210, -300, 3, 3)
			If (m_GameTime = 3100) Then PutTeki1_1p(46, (B270 - 30) / 2 + WG, -300, 3, 3)
			If (m_GameTime = 3180) Then PutTeki1_1p(50, (B270 - 30) / 2 + WG - 210, -300, 3, 3)
			If (m_GameTime = 3180) Then PutTeki1_1p(53, (B270 - 30) / 2 + WG + 210, -300, 3, 3)

			If (m_GameTime = 3280) Then PutTeki1_1p(39, (B270 - 30) / 2 + WG - 210, -300, 3, 3)
			If (m_GameTime = 3280) Then PutTeki1_1p(43, (B270 - 30) / 2 + WG + 210, -300, 3, 3)
			If (m_GameTime = 3360) Then PutTeki1_1p(47, (B270 - 30) / 2 + WG, -300, 3, 3)

			'3分30秒
			If (m_GameTime = 3520) Then PutTeki1_1p(54, (B270 - 30) / 2 + WG - 120, -300, 3, 3)
			' Tick 3520 is later than the index-56 tick 3460, so this ±120 pair arrives after
			' index 56 whether or not the boss jump below is taken.
			If (m_GameTime = 3520) Then PutTeki1_1p(55, (B270 - 30) / 2 + WG + 120, -300, 3, 3)

			If (m_GameTime = 3460) Then PutTeki1_1p(56, (B270 - 30) / 2 + WG, -300, 1, 1)
			If (m_Boss_Game_On = 1) Then If (m_GameTime = 212) Then m_GameTime = 3455
		End If
	End Sub

	Private Sub Put_GameNo06()
		' Stage 6 places only indices 52 to 56, one every 500 ticks from 2400 to 4400, at the
		' centre and y -510. DisplayText_CdCg01 also checks stage 6, so the 2400 and 2900 entries
		' fall inside its roll windows.
		If m_Back_No = 6 Then
			If (m_GameTime = 2400) Then PutTeki1_1p(52, (B270 - 30) / 2 + WG, -510, 2, 2)
			If (m_GameTime = 2900) Then PutTeki1_1p(53, (B270 - 30) / 2 + WG, -510, 2, 2)
			If (m_GameTime = 3400) Then PutTeki1_1p(54, (B270 - 30) / 2 + WG, -510, 2, 2)
			If (m_GameTime = 3900) Then PutTeki1_1p(55, (B270 - 30) / 2 + WG, -510, 2, 2)
			If (m_GameTime = 4400) Then PutTeki1_1p(56, (B270 - 30) / 2 + WG, -510, 2, 2)
		End If
	End Sub

	'=================================================================================
	'=  PG No.269  エンディングのロールCg  Form1.Vmb
	'=================================================================================

	'CdCg00.jpg の表示ルーチン　もっと工夫あり

	Private Sub DisplayCdCg1_1_1(ByVal CanvasWork As System.Drawing.Bitmap, ByVal ImageCg1 As System.Drawing.Image, ByVal ImageCg2 As System.Drawing.Image, ByVal Suu200 As Integer, ByVal M_St As Integer)
		' Draws one 200-tick slide for local tick t = m_GameTime - Suu200. ImageCg1 spins in,
		' holds, then slides off to expose ImageCg2, which holds and then spins out. Nothing is
		' drawn when t is outside 1 to 200. The rotated phases build their own Graphics with a
		' Transform, so the rotation never applies to the plain draws made through g.
		Dim g As Graphics = Graphics.FromImage(CanvasWork)
		' ImageCg2 is drawn from t 37 to 164 before any ImageCg1 draw in this call, so ImageCg1
		' paints over it until it slides away between t 51 and 70. From t 71 only ImageCg2 shows.
		If (m_GameTime >= 37 + Suu200) And (m_GameTime <= 164 + Suu200) Then g.DrawImage(ImageCg2, WG, 90, 540, 540)
		If (m_GameTime >= 164 + Suu200) And (m_GameTime <= 200 + Suu200) Then
			Dim aMatrix As New System.Drawing.Drawing2D.Matrix
			Dim canvas As System.Drawing.Graphics
			' Spin-out turns -10 degrees per tick about (640, 360), reaching -360 at t 200. The
			' size shrinks 15 per tick while x and y advance 7.5, which keeps the image centre at
			' (WG + 270, 360); at t 200 the size is 540 - 15 * 36 = 0. At t 164 this block and the
			' static draw above both run, with identical placement, because the angle is 0 and the
			' size is 540.
			aMatrix.RotateAt(-10 * (m_GameTime - (164 + Suu200)), New Point(640, 360))
			canvas = Graphics.FromImage(CanvasWork)
			canvas.Transform = aMatrix
			' CSng is applied to the positions because the 7.5-pixel steps give half-pixel values.
			canvas.DrawImage(ImageCg2, CSng(WG + 7.5 * (m_GameTime - (164 + Suu200))), CSng(90 + 7.5 * (m_GameTime - (164 + Suu200))), 540 - 15 * (m_GameTime - (164 + Suu200)), 540 - 15 * (m_GameTime - (164 + Suu200)))
			' A new Graphics and Matrix are created on every tick of this phase, so both are
			' disposed here instead of being left for finalization.
			canvas.Dispose()
			aMatrix.Dispose()
		End If

		If (m_GameTime >= 1 + Suu200) And (m_GameTime <= 36 + Suu200) Then
			Dim aMatrix As New System.Drawing.Drawing2D.Matrix
			Dim canvas As System.Drawing.Graphics
			' Spin-in turns ImageCg1 10 degrees per tick about (640, 360) and grows it 15 pixels
			' per tick from zero, keeping it centred on (640, 360). At t 36 it is 525 wide at 350
			' degrees, one step short of the 540-pixel static draw that takes over at t 37.
			aMatrix.RotateAt(10 * (m_GameTime - (1 + Suu200)), New Point(640, 360))
			canvas = Graphics.FromImage(CanvasWork)
			canvas.Transform = aMatrix
			canvas.DrawImage(ImageCg1, CSng(640 - 7.5 * (m_GameTime - (1 + Suu200))), CSng(360 - 7.5 * (m_GameTime - (1 + Suu200))), 15 * (m_GameTime - (1 + Suu200)), 15 * (m_GameTime - (1 + Suu200)))
			canvas.Dispose()
			aMatrix.Dispose()
		End If

		' From t 37 to 50, ImageCg1 holds at the same 540-pixel square and (WG, 90) position that
		' ImageCg2 occupies underneath.
		If (m_GameTime >= 37 + Suu200) And (m_GameTime <= 50 + Suu200) Then g.DrawImage(ImageCg1, WG, 90, 540, 540)
		If (m_GameTime >= 51 + Suu200) And (m_GameTime <= 70 + Suu200) Then
			' M_St picks the exit direction: 0 moves left and 2 moves right at 70 pixels per tick,
			' while 1 moves up and 3 moves down at 50. At t 70 a left exit has moved 70 * 19 =
			' 1330 pixels. Any other M_St value draws nothing in this phase, leaving ImageCg2
			' exposed from t 51.
			If (M_St = 0) Then g.DrawImage(ImageCg1, WG - 70 * (m_GameTime - (51 + Suu200)), 90, 540, 540)
			If (M_St = 1) Then g.DrawImage(ImageCg1, WG, 90 - 50 * (m_GameTime - (51 + Suu200)), 540, 540)
			If (M_St = 2) Then g.DrawImage(ImageCg1, WG + 70 * (m_GameTime - (51 + Suu200)), 90, 540, 540)
			If (M_St = 3) Then g.DrawImage(ImageCg1, WG, 90 + 50 * (m_GameTime - (51 + Suu200)), 540, 540)
		End If
		g.Dispose()
	End Sub
	'=================================================================================
	'=  PG No.30  PicText_CdCg01 等を表示
	'=================================================================================
	Private Sub DisplayText_CdCg01(ByVal CanvasWork As System.Drawing.Bitmap)
		' The ten windows split ticks 1001 to 3000 without overlap, so at most one routine draws
		' per call. Each window passes its start minus one as the base, so the callee's local tick
		' runs from 1 to 200. For example, tick 1405 gives 1405 - 1400 = 5, the fifth tick of the
		' spin-in. M_St cycles 0, 1, 2, 3 twice, so consecutive slides exit left, up, right and
		' down in turn.
		If m_Back_No = 6 Then
			' The first window and the last (2801 to 3000) call Draw_Text_2dCg1_1_1 with text
			' images instead, using the same start-minus-one base.
			If (m_GameTime >= 1001) And (m_GameTime <= 1200) Then Draw_Text_2dCg1_1_1(CanvasWork, PicText_CdCg00.Image, 1000)
			' In each pair, the first image spins in and slides off, and the second is the one
			' left underneath and then spun out; here PicCdCg00 sits over PicCdCg03.
			If (m_GameTime >= 1201) And (m_GameTime <= 1400) Then DisplayCdCg1_1_1(CanvasWork, PicCdCg00.Image, PicCdCg03.Image, 1200, 0)
			If (m_GameTime >= 1401) And (m_GameTime <= 1600) Then DisplayCdCg1_1_1(CanvasWork, PicCdCg02.Image, PicCdCg01.Image, 1400, 1)
			If (m_GameTime >= 1601) And (m_GameTime <= 1800) Then DisplayCdCg1_1_1(CanvasWork, PicCdCg04.Image, PicCdCg07.Image, 1600, 2)
			If (m_GameTime >= 1801) And (m_GameTime <= 2000) Then DisplayCdCg1_1_1(CanvasWork, PicCdCg06.Image, PicCdCg05.Image, 1800, 3)
			If (m_GameTime >= 2001) And (m_GameTime <= 2200) Then DisplayCdCg1_1_1(CanvasWork, PicCdCg08.Image, PicCdCg11.Image, 2000, 0)
			If (m_GameTime >= 2201) And (m_GameTime <= 2400) Then DisplayCdCg1_1_1(CanvasWork, PicCdCg10.Image, PicCdCg09.Image, 2200, 1)
			If (m_GameTime >= 2401) And (m_GameTime <= 2600) Then DisplayCdCg1_1_1(CanvasWork, PicCdCg12.Image, PicCdCg15.Image, 2400, 2)
			If (m_GameTime >= 2601) And (m_GameTime <= 2800) Then DisplayCdCg1_1_1(CanvasWork, PicCdCg14.Image, PicCdCg13.Image, 2600, 3)
			If (m_GameTime >= 2801) And (m_GameTime <= 3000) Then Draw_Text_2dCg1_1_1(CanvasWork, PicText_EndCd00.Image, 2800)
		End If
	End Sub
End Class
