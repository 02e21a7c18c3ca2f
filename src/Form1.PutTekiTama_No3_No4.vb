' Each Put routine runs only when m_Back_No equals its own number, 3 or 4, so for any one value at
' most one of the two does work. Each routine works through a fixed sequence of groups. For each
' group, a loop tests every index in hard-coded ranges against a window on m_GameTime and a band
' on ch_Teki1_1_Py (and on ch_Teki1_1_Px for later groups), and calls that group's Set routine for
' each index that passes. After the loop, the group's Move routine is called once. The groups
' share the m_GameTime value and the coordinate arrays, and no group reads another group's
' results.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
#Region "敵1-1 関連"
	''' <summary>
	''' Used for background 3. Because VB's And evaluates every operand, each test reads
	''' ch_Teki1_1_Py(i), and from the En_C group on also ch_Teki1_1_Px(i), for every index before
	''' any result is known. Both arrays therefore need to cover index 56, the highest used, or an
	''' IndexOutOfRangeException is thrown.
	''' </summary>
	Private Sub Put_Teki1_1_Tama_No3()
		If m_Back_No = 3 Then
			Dim i As Integer
			
			'[0 - 3]	V1_Val(0 - 0) 	盾Mid		真ん中のみ
			'[4 - 12]	V1_Val(0 - 0) 	弓Up			棍棒 / 弓(指し所に)
			'[13 - 25]	V1_Val(0 - 0) 	槍Up			銃口 / 槍(指し所に)
			For i = 13 To 25
				' Both ends of each range are inclusive: m_GameTime from 500 to 5200 and Py from
				' 100 to B480 - 100. For example, with m_GameTime = 499 or Py = 99 the Set call is
				' skipped, and with Py exactly B480 - 100 it still runs.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_C_V1_Val0_0_0(i)
				End If
			Next 
			' A From/To loop with equal bounds runs once, with i = 39. Together with the loops
			' above and below, C_V1 is applied to indices 13 to 25, 39 and 56.
			For i = 39 To 39
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_C_V1_Val0_0_0(i)
				End If
			Next 
			For i = 56 To 56
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_C_V1_Val0_0_0(i)
				End If
			Next 
			' Called after all Set calls and outside any time or position test, so it runs on
			' every pass through this branch, including when m_GameTime is above 5200 and no Set
			' call fired.
			MoveTeki1_1_C_V1_Val0_0_0()
			
			'[0 - 3]	V1_Val(0 - 0) 	盾Mid		真ん中のみ
			'[4 - 12]	V1_Val(0 - 0) 	棍棒Up			棍棒 / 弓(指し所に)　
			'[13 - 25]	V1_Val(0 - 0) 	銃口Up		棍棒 / 弓(指し所に)　
			For i = 13 To 25
				' Same indices and the same test as the C_V1 group, so an index that qualifies
				' there also gets C_V2 in the same pass. The C_V1 Move has already run by this
				' point.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_C_V2_Val0_0_0(i)
				End If
			Next 
			For i = 39 To 39
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_C_V2_Val0_0_0(i)
				End If
			Next 
			For i = 56 To 56
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_C_V2_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_C_V2_Val0_0_0()
			
			'[13 - 25]	V1_Val(0 - 0) 	銃口Down		棍棒 / 弓(指し所に)	
			For i = 20 To 25
				' The lower Py bound rises to 150 and the range narrows to 20 to 25 plus 56. For
				' example, an index at Py = 120 gets C_V2_Val0 above but not C_V2_Val1.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_C_V2_Val1_0_0(i)
				End If
			Next 
			For i = 56 To 56
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_C_V2_Val1_0_0(i)
				End If
			Next 
			MoveTeki1_1_C_V2_Val1_0_0()
			
			'[56]　手裏剣：撃った後見送るポーズ	 
			For i = 56 To 56
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					' On this background only index 56 feeds the CLR_V6 group and the CLR_V10
					' group that follows.
					SetTeki1_1_CLR_V6_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_CLR_V6_Val0_0_0()
			
			'[56]　手裏剣：１回放った後待機　
			For i = 56 To 56
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_CLR_V10_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_CLR_V10_Val0_0_0()
			
			'[20 - 25]　弓（山）		
			For i = 20 To 25
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					' Both GZ Set calls sit under a single test, so for a given index they fire
					' together or not at all. Their two Move calls then run in the same order.
					Call SetTeki1_1_GZ_V2_Val0_0_0(i)
					Call SetTeki1_1_GZ_V2_Val1_0_0(i)
				End If
			Next 
			Call MoveTeki1_1_GZ_V2_Val0_0_0()
			Call MoveTeki1_1_GZ_V2_Val1_0_0()
			
			'[0 - 38]	V1_Val(0 - 0) 　騎馬（上）
			'[39 - 46]	V1_Val(0 - 0) 　騎馬（上）					薙刀 / 鎌(欠け)	
			For i = 0 To 38
				' The window opens at 200 instead of 500, and the Py floor is 60. For example, at
				' m_GameTime = 300 with Py = 70, an index qualifies here but in none of the groups
				' above.
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_Hou_C_V1_Val0_0_0(i)
				End If
			Next 
			' This range starts at 40, so index 39 never reaches Hou_C, although it does reach the
			' C groups above.
			For i = 40 To 45
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_Hou_C_V1_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_Hou_C_V1_Val0_0_0()
			
			'[10 - 25]　騎馬 １（下）					大鎌(円) / 鎌(欠け)	
			'[26 - 39]　騎馬 ２（下）					大鎌(円) / 鎌(欠け)	
			For i = 10 To 25
				' Requires Py of at least 160. The L and R Set calls share the test, so they are
				' always paired for the same index.
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 160 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_Hou_L_V1_Val0_0_0(i)
					SetTeki1_1_Hou_R_V1_Val0_0_0(i)
				End If
			Next 
			For i = 39 To 39
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 160 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_Hou_L_V1_Val0_0_0(i)
					SetTeki1_1_Hou_R_V1_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_Hou_L_V1_Val0_0_0()
			MoveTeki1_1_Hou_R_V1_Val0_0_0()
			
			
			
			'[0 - 38]　弓（上）
			'[39 - 54]　弓（上）
			For i = 0 To 38
				' Uses the same index layout as Hou_C: 0 to 38, then 40 to 45, then 56, with 39
				' skipped. The window starts at 200 and the Py floor is 100.
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_V36_Val0_0_0(i)
				End If
			Next 
			For i = 40 To 45
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_V36_Val0_0_0(i)
				End If
			Next 
			For i = 56 To 56
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_V36_Val0_0_0(i)
				End If
			Next 
			' Two Move routines follow a single Set routine, and this file contains no Set call
			' matching Val0_0_1.
			MoveTeki1_1_V36_Val0_0_0()
			MoveTeki1_1_V36_Val0_0_1()
			
			'[0 - 8]　山：振り上げる 
			'[26 - 45]　山：振り上げる 
			'[56 - 56]　山：振り上げる 
			For i = 0 To 9
				' This is the first group that also tests X. Px must be between 10 + WG and B270 -
				' 10 + WG inclusive, and Py at least 80. For example, Px = WG + 5 fails and WG +
				' 10 passes. The loop covers ten indices, 0 through 9.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_V18_108_En_C_Val0_0_0(i)
				End If
			Next 
			For i = 26 To 45
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_V18_108_En_C_Val0_0_0(i)
				End If
			Next 
			For i = 56 To 56
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_V18_108_En_C_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_V18_108_En_C_Val0_0_0()
			
			'[20 - 25]　歩兵１（長槍）			１０８  鍬[39 - 45]　では仮に同じ槍を使用
			'[39 - 39]　歩兵２（長槍）			１０８  鍬[39 - 45]　では仮に同じ槍を使用
			For i = 20 To 25
				' Uses the wide X band, -100 + WG to B270 + 100 + WG. For example, Px = WG - 50
				' passes here but would fail the narrow band used in the En_C group.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= -100 + WG And ch_Teki1_1_Px(i) <= B270 + 100 + WG And ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_V18_108_En_L_Val0_0_0(i)
					SetTeki1_1_V18_108_En_R_Val0_0_0(i)
				End If
			Next 
			For i = 39 To 39
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= -100 + WG And ch_Teki1_1_Px(i) <= B270 + 100 + WG And ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_V18_108_En_L_Val0_0_0(i)
					SetTeki1_1_V18_108_En_R_Val0_0_0(i)
				End If
			Next 
			For i = 56 To 56
				' Index 56 receives the same L/R Set pair but is held to the narrow X band, unlike
				' indices 20 to 25 and 39.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_V18_108_En_L_Val0_0_0(i)
					SetTeki1_1_V18_108_En_R_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_V18_108_En_L_Val0_0_0()
			MoveTeki1_1_V18_108_En_R_Val0_0_0()
			
			'[39 - 39]　歩兵２（長槍）			１０８  鍬[39 - 45]　では仮に同じ槍を使用
			For i = 39 To 39
				' Index 39 is tested again here with the narrow band. With Px = WG - 50 it gets
				' the Val0 pair above but not this Val1 pair.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_V18_108_En_L_Val1_0_0(i)
					SetTeki1_1_V18_108_En_R_Val1_0_0(i)
				End If
			Next 
			MoveTeki1_1_V18_108_En_L_Val1_0_0()
			MoveTeki1_1_V18_108_En_R_Val1_0_0()
			
			'[6 - 9]　付き１（片撃ち）							２０８　（真ん中）								（袴姿 ２） / （軽装 ２）	
			For i = 6 To 9
				' Py must be at least 180, the highest floor in this routine. BW_V2_Val0 covers
				' indices 6 to 9, 16 to 45 and 56.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_BW_V2_Val0_0_0(i)
				End If
			Next 
			For i = 16 To 45
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_BW_V2_Val0_0_0(i)
				End If
			Next 
			For i = 56 To 56
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_BW_V2_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_BW_V2_Val0_0_0()
			
			'[20 - 25]　付き２（両撃ち）		２０８
			For i = 20 To 25
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					' Indices 20 to 25, 39 and 56 pass the same test as in the Val0 group, so each
					' of them gets both the Val0 and the Val1 Set calls in the same pass.
					SetTeki1_1_BW_V2_Val1_0_0(i)
				End If
			Next 
			For i = 39 To 39
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_BW_V2_Val1_0_0(i)
				End If
			Next 
			For i = 56 To 56
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_BW_V2_Val1_0_0(i)
				End If
			Next 
			MoveTeki1_1_BW_V2_Val1_0_0()
			
		End If
	End Sub

	''' <summary>
	''' Used for background 4, with the same test-then-Move scheme but different index ranges. It
	''' adds Arm, Setuno, YW and BW Val2/Val3 groups and has no GZ group. The VB And rule still
	''' applies: every index up to 56 must exist in ch_Teki1_1_Px and ch_Teki1_1_Py.
	''' </summary>
	Private Sub Put_Teki1_1_Tama_No4()
		If m_Back_No = 4 Then
			Dim i As Integer
			'[0 - 3]	V1_Val(0 - 0) 	盾Mid		真ん中のみ
			'[16 - 27]	V1_Val(0 - 0) 	弓Up			棍棒 / 弓(指し所に)
			For i = 0 To 3
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_C_V1_Val0_0_0(i)
				End If
			Next 
			For i = 16 To 27
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_C_V1_Val0_0_0(i)
				End If
			Next 
			For i = 56 To 56
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_C_V1_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_C_V1_Val0_0_0()
			
			'[0 - 3]	V1_Val(0 - 0) 	盾Mid		真ん中のみ
			'[16 - 27]	V1_Val(0 - 0) 	弓Up			棍棒 / 弓(指し所に)
			For i = 56 To 56
				' On this background, C_V2 and the C_V2_Val1 group below are fed only by index 56.
				' Their Move routines still run on every pass.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_C_V2_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_C_V2_Val0_0_0()
			
			'[20 - 25]　歩兵U２（槍）
			For i = 56 To 56
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_C_V2_Val1_0_0(i)
				End If
			Next 
			MoveTeki1_1_C_V2_Val1_0_0()
			
			' CLR_V6 takes indices 28 to 31 as well as 56, while CLR_V10 below takes only 56.
			For i = 28 To 31
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_CLR_V6_Val0_0_0(i)
				End If
			Next 
			For i = 56 To 56
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_CLR_V6_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_CLR_V6_Val0_0_0()
			
			For i = 56 To 56
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_CLR_V10_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_CLR_V10_Val0_0_0()
			
			'[20 - 25]	弓（山）
			For i = 0 To 12
				' Indices 13 to 15 are left out of this V36 group, whose ranges are 0 to 12, 16 to
				' 31 and 56. They go instead to the Arm_V3 and Setuno_V6 groups.
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_V36_Val0_0_0(i)
				End If
			Next 
			
			'０（仮）
			For i = 16 To 31
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_V36_Val0_0_0(i)
				End If
			Next 
			For i = 56 To 56
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_V36_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_V36_Val0_0_0()
			MoveTeki1_1_V36_Val0_0_1()
			
			For i = 4 To 6
				' Hou_C covers indices 4 to 6 and 28 to 31, with the window starting at 200 and a
				' Py floor of 60.
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_Hou_C_V1_Val0_0_0(i)
				End If
			Next 
			For i = 28 To 31
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_Hou_C_V1_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_Hou_C_V1_Val0_0_0()
			
			
			For i = 7 To 12
				' Indices 28 to 31 are also tested for Hou_C above, but here Py must be at least
				' 160. For example, Py = 100 gives Hou_C only.
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 160 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_Hou_L_V1_Val0_0_0(i)
					SetTeki1_1_Hou_R_V1_Val0_0_0(i)
				End If
			Next 
			For i = 28 To 31
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 160 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_Hou_L_V1_Val0_0_0(i)
					SetTeki1_1_Hou_R_V1_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_Hou_L_V1_Val0_0_0()
			MoveTeki1_1_Hou_R_V1_Val0_0_0()
			
			For i = 13 To 15
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					' Indices 13 to 15 pair Arm_V3 with Setuno_V6, while indices 32 to 39 pair
					' Arm_V5 with Setuno_V3. In each group, L and R share one test.
					SetTeki1_1_Arm_L_V3_Val0_0_0(i)
					SetTeki1_1_Arm_R_V3_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_Arm_L_V3_Val0_0_0()
			MoveTeki1_1_Arm_R_V3_Val0_0_0()
			
			For i = 32 To 39
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_Arm_L_V5_Val0_0_0(i)
					SetTeki1_1_Arm_R_V5_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_Arm_L_V5_Val0_0_0()
			MoveTeki1_1_Arm_R_V5_Val0_0_0()
			
			For i = 32 To 39
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_Setuno_L_V3_Val0_0_0(i)
					SetTeki1_1_Setuno_R_V3_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_Setuno_L_V3_Val0_0_0()
			MoveTeki1_1_Setuno_R_V3_Val0_0_0()
			
			For i = 13 To 15
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_Setuno_L_V6_Val0_0_0(i)
					SetTeki1_1_Setuno_R_V6_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_Setuno_L_V6_Val0_0_0()
			MoveTeki1_1_Setuno_R_V6_Val0_0_0()
			
			For i = 4 To 12
				' En_C uses the narrow X band for indices 4 to 12, 20 to 27 and 56.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_V18_108_En_C_Val0_0_0(i)
				End If
			Next 
			For i = 20 To 27
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_V18_108_En_C_Val0_0_0(i)
				End If
			Next 
			For i = 56 To 56
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_V18_108_En_C_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_V18_108_En_C_Val0_0_0()
			
			For i = 32 To 39
				' Indices 32 to 39 get the wide X band, but index 56, tested next, is held to the
				' narrow one.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= -100 + WG And ch_Teki1_1_Px(i) <= B270 + 100 + WG And ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_V18_108_En_L_Val0_0_0(i)
					SetTeki1_1_V18_108_En_R_Val0_0_0(i)
				End If
			Next 
			For i = 56 To 56
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_V18_108_En_L_Val0_0_0(i)
					SetTeki1_1_V18_108_En_R_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_V18_108_En_L_Val0_0_0()
			MoveTeki1_1_V18_108_En_R_Val0_0_0()
			
			For i = 56 To 56
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_V18_108_En_L_Val1_0_0(i)
					SetTeki1_1_V18_108_En_R_Val1_0_0(i)
				End If
			Next 
			MoveTeki1_1_V18_108_En_L_Val1_0_0()
			MoveTeki1_1_V18_108_En_R_Val1_0_0()
			
			For i = 32 To 35
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					' YW is tested only for indices 32 to 35, with the narrow X band and a Py
					' floor of 180.
					SetTeki1_1_YW_V2_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_YW_V2_Val0_0_0()
			
			For i = 0 To 15
				' BW Val0 mixes bands by index: the narrow band for 0 to 15, the wide band for 28
				' to 39, and the narrow band again for 56.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_BW_V2_Val0_0_0(i)
				End If
			Next 
			For i = 28 To 39
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= -100 + WG And ch_Teki1_1_Px(i) <= B270 + 100 + WG And ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_BW_V2_Val0_0_0(i)
				End If
			Next 
			For i = 56 To 56
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_BW_V2_Val0_0_0(i)
				End If
			Next 
			MoveTeki1_1_BW_V2_Val0_0_0()
			
			For i = 28 To 39
				' Same wide-band test as the 28 to 39 loop of the Val0 group, so those indices get
				' Val0 and Val1 together.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= -100 + WG And ch_Teki1_1_Px(i) <= B270 + 100 + WG And ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_BW_V2_Val1_0_0(i)
				End If
			Next 
			For i = 56 To 56
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_BW_V2_Val1_0_0(i)
				End If
			Next 
			MoveTeki1_1_BW_V2_Val1_0_0()
			
			For i = 32 To 35
				' The Val2 and Val3 groups test identical indices with identical conditions, so
				' they fire together. Each has its own Set loop and Move, and Val2 is fully
				' handled before Val3 starts.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_BW_V2_Val2_0_0(i)
				End If
			Next 
			For i = 56 To 56
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_BW_V2_Val2_0_0(i)
				End If
			Next 
			MoveTeki1_1_BW_V2_Val2_0_0()
			
			For i = 32 To 35
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_BW_V2_Val3_0_0(i)
				End If
			Next 
			For i = 56 To 56
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG And ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100 Then
					SetTeki1_1_BW_V2_Val3_0_0(i)
				End If
			Next 
			' Last step of the background 4 pass. Like every other Move routine here, it runs even
			' when no index qualified.
			MoveTeki1_1_BW_V2_Val3_0_0()
			
		End If
	End Sub
	
#End Region 
End Class
