' Spawns, moves and hit-tests rings of aimed bullets for certain enemies, keeping each bullet's
' state in arrays indexed as (enemy, bullet slot). The timer routine is called per enemy, counts
' its calls and, at fixed counts, fills a group of 18 slots through the spawn routine. The spawn
' routine places each bullet relative to its enemy and aims it. The move routine then advances
' every active slot, retires slots that leave the play area and raises the player's hit flag when
' a bullet overlaps the player's box. Spawning only fills inactive slots, and retiring is what
' frees them again.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Starts bullet slot Kazu1 of enemy Kazu0: it sets the start point from the stage and enemy
	''' index, gives a fixed speed and a direction aimed at the player, then clears the per-bullet
	''' state fields and marks the slot active.
	''' </summary>
	Private Sub PutTeki1_1_V18_108_En_L_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		' A slot that is still flying is left alone, so if a ring from the previous cycle is still
		' on screen, that slot gets no new bullet.
		If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) <> 0 Then Exit Sub
		' The start offset depends on the stage value and the enemy index. If no branch matches, x
		' and y keep whatever the slot held before.
		If m_Back_No = 1 Then
			If Kazu0 = 56 Then
				ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 220
				ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 152
			End If
		End If
		If m_Back_No = 2 Then
			If Kazu0 = 56 Then
				' For example, on stage 2 enemy 56 starts at (Px - 171, Py - 165).
				ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 186
				ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165
			End If
		End If
		If m_Back_No = 3 Then
			If Kazu0 >= 20 And Kazu0 <= 25 Then
				' The offsets for enemies 20 to 25 sum to Px - 158 - Rt1_2 - 3.8*Rt1_3 for x and
				' Py - 25 for y, so the start point shifts with those two per-enemy values.
				ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 - 80 - ch_Teki1_1_Rt1_2(Kazu0) - 3.8 * ch_Teki1_1_Rt1_3(Kazu0) - 13
				ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 27 - 43 + 30 + 40
			End If
			If Kazu0 = 39 Then
				ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 2.2 * ch_Teki1_1_Rt1_2(Kazu0) - 70 + 30
				ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 60 + 3 + 37 + 40
			End If
			If Kazu0 = 56 Then
				ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 230
				ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 73
			End If
		End If
		If m_Back_No = 4 Then
			If Kazu0 >= 32 And Kazu0 <= 35 Then
				' The start point lies on a circle of radius 110 around a shifted enemy position.
				' The angle is 130 degrees minus 3 degrees per unit of Rt1_10, so the point moves
				' around the circle as that value changes.
				ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 54 - 69 - ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) - 30 + 69 + 4 + 110 * Math.Cos((130 - 3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
				ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 33 - 32 + 52 + 31 + 36 + 110 * Math.Sin((130 - 3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
			End If
			If Kazu0 >= 36 And Kazu0 <= 39 Then
				' Same scheme as the enemies above, but with radius 250 and 1.5 degrees per unit
				' of Rt1_10.
				ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - ch_Teki1_1_Rt1_2(Kazu0) - 6.2 * ch_Teki1_1_Rt1_3(Kazu0) - 4.2 * ch_Teki1_1_Rt1_4(Kazu0) + 50 + 250 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
				ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 19 - 38 - 54 - 1 + 43 + 60 + 250 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
			End If
			If Kazu0 = 56 Then
				ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 230
				ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 73
			End If
		End If
		If m_Back_No = 5 Then
			If Kazu0 >= 13 And Kazu0 <= 15 Then
				ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 105 - 120 - 1.6 * ch_Teki1_1_Rt1_2(Kazu0)
				ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 3 + 40
			End If
			If Kazu0 >= 44 And Kazu0 <= 47 Then
				ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 13 - 28 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 1.7 * ch_Teki1_1_Rt1_3(Kazu0) - 70 + 24 + 116 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
				ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 43 - 23 + 58 + 56 + 35 + 116 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
			End If
			If Kazu0 = 56 Then
				ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 220
				ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 135
			End If
		End If
		' Every slot from 0 to 107 gets speed 16 on both axes, so each move call shifts a bullet
		' 16 pixels along its direction.
		If Kazu1 >= 0 And Kazu1 <= 107 Then
			ch_Teki1_1_V18_108_En_L_Val0_0_0_dx(Kazu0, Kazu1) = 16
			ch_Teki1_1_V18_108_En_L_Val0_0_0_dy(Kazu0, Kazu1) = 16
		End If
		' Atan2 of the bullet point minus the player point (Px+30, Py+30) points away from the
		' player, and adding pi turns it toward the player. Each group of 18 slots then adds 20
		' degrees per slot within the group, so 18 slots cover a full 360-degree ring. For
		' example, slot 20 is the third slot of the 18..35 group and flies 40 degrees off the
		' aimed line.
		If Kazu1 >= 0 And Kazu1 <= 17 Then ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 0) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
		If Kazu1 >= 18 And Kazu1 <= 35 Then ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 18) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
		If Kazu1 >= 36 And Kazu1 <= 53 Then ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 36) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
		If Kazu1 >= 54 And Kazu1 <= 71 Then ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 54) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
		If Kazu1 >= 72 And Kazu1 <= 89 Then ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 72) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
		If Kazu1 >= 90 And Kazu1 <= 107 Then ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 90) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
		' These fields are reset so that a reused slot starts clean. The move routine does not
		' read them.
		ch_Teki1_1_V18_108_En_L_Val0_0_0_drt(Kazu0, Kazu1) = 0
		ch_Teki1_1_V18_108_En_L_Val0_0_0_acnt(Kazu0, Kazu1) = 0
		ch_Teki1_1_V18_108_En_L_Val0_0_0_stf(Kazu0, Kazu1) = 1
		ch_Teki1_1_V18_108_En_L_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
		ch_Teki1_1_V18_108_En_L_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
		' Setting the slot active last means the move routine only picks the bullet up once all of
		' its fields are set.
		ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 1
	End Sub
	
	''' <summary>
	''' Per-enemy firing timer. It only runs for the stage and enemy combinations that the spawn
	''' routine knows how to place.
	''' </summary>
	Private Sub SetTeki1_1_V18_108_En_L_Val0_0_0(ByVal Kazu0 As Integer)
		Dim ii As Integer
		' In VB, And binds tighter than Or, so each stage number pairs only with its own group of
		' enemy indexes.
		If m_Back_No = 1 And Kazu0 = 56 Or m_Back_No = 2 And Kazu0 = 56 Or m_Back_No = 3 And (Kazu0 >= 20 And Kazu0 <= 25 Or Kazu0 = 39 Or Kazu0 = 56) _
			Or m_Back_No = 4 And (Kazu0 >= 32 And Kazu0 <= 39 Or Kazu0 = 56) Or m_Back_No = 5 And (Kazu0 >= 13 And Kazu0 <= 15 Or Kazu0 >= 44 And Kazu0 <= 47 Or Kazu0 = 56) Then
			ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) += 1
			' Counts 10 and 15, 30 and 35, and 50 and 55 each fire an 18-bullet ring. That gives
			' three pairs of rings, 5 calls apart within a pair and 20 calls between pairs.
			If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 10 Then
				For ii = 0 To 17
					PutTeki1_1_V18_108_En_L_Val0_0_0(Kazu0, ii)
				Next 
			End If
			If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 15 Then
				For ii = 18 To 35
					PutTeki1_1_V18_108_En_L_Val0_0_0(Kazu0, ii)
				Next 
			End If
			If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 30 Then
				For ii = 36 To 53
					PutTeki1_1_V18_108_En_L_Val0_0_0(Kazu0, ii)
				Next 
			End If
			If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 35 Then
				For ii = 54 To 71
					PutTeki1_1_V18_108_En_L_Val0_0_0(Kazu0, ii)
				Next 
			End If
			If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 50 Then
				For ii = 72 To 89
					PutTeki1_1_V18_108_En_L_Val0_0_0(Kazu0, ii)
				Next 
			End If
			If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 55 Then
				For ii = 90 To 107
					PutTeki1_1_V18_108_En_L_Val0_0_0(Kazu0, ii)
				Next 
			End If
			' Both branches wrap the counter at 200, so the whole six-ring pattern repeats every
			' 200 calls.
			If Kazu0 = 54 Or Kazu0 = 55 Then
				If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) >= 200 Then ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 0
			Else
				If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) >= 200 Then ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 0
			End If
		End If
	End Sub
	
	''' <summary>
	''' Advances all active bullets of all enemies by one step. It retires bullets that leave the
	''' play area and sets the player's hit flag on overlap.
	''' </summary>
	Private Sub MoveTeki1_1_V18_108_En_L_Val0_0_0()
		Dim ii As Integer
		Dim j As Integer
		For ii = 0 To ch_Teki1_1_MAX
			For j = 0 To ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX
				If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(ii, j) = 1 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(ii, j) = ch_Teki1_1_V18_108_En_L_Val0_0_0_x(ii, j) + ch_Teki1_1_V18_108_En_L_Val0_0_0_dx(ii, j) * Math.Cos(ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(ii, j))
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(ii, j) = ch_Teki1_1_V18_108_En_L_Val0_0_0_y(ii, j) + ch_Teki1_1_V18_108_En_L_Val0_0_0_dy(ii, j) * Math.Sin(ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(ii, j))
					' The play area is treated as the range WG to B270+WG across and 0 to B480
					' down, with a 60-pixel margin on every side before a bullet is retired.
					If ch_Teki1_1_V18_108_En_L_Val0_0_0_x(ii, j) <= -60 + WG Or ch_Teki1_1_V18_108_En_L_Val0_0_0_x(ii, j) >= B270 + 60 + WG Or ch_Teki1_1_V18_108_En_L_Val0_0_0_y(ii, j) <= -60 Or ch_Teki1_1_V18_108_En_L_Val0_0_0_y(ii, j) >= B480 + 60 Then
						' A retired bullet is parked far to the right at half height with zero
						' speed, and becomes inactive so the spawn routine can reuse the slot.
						ch_Teki1_1_V18_108_En_L_Val0_0_0_x(ii, j) = B270 + 2550
						ch_Teki1_1_V18_108_En_L_Val0_0_0_y(ii, j) = (B480 - 10) / 2
						ch_Teki1_1_V18_108_En_L_Val0_0_0_dx(ii, j) = 0
						ch_Teki1_1_V18_108_En_L_Val0_0_0_dy(ii, j) = 0
						ch_Teki1_1_V18_108_En_L_Val0_0_0_active(ii, j) = 0
					End If
					' The hit test uses the bullet's center (x+5, y+5) against the player's box,
					' from Px+20 to Px+50 across and Py+30 to Py+70 down. It only applies for x >
					' 0, and only when the player is active or not already hit.
					If ch_Teki1_1_V18_108_En_L_Val0_0_0_x(ii, j) > 0 Then If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then If ch_Teki1_1_V18_108_En_L_Val0_0_0_x(ii, j) + 5 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V18_108_En_L_Val0_0_0_x(ii, j) + 5 <= ch_Jiki1_1_Px + 50 Then If ch_Teki1_1_V18_108_En_L_Val0_0_0_y(ii, j) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V18_108_En_L_Val0_0_0_y(ii, j) + 5 <= ch_Jiki1_1_Py + 70 Then ch_Jiki1_1_BonBon = 1
				End If
			Next 
		Next 
	End Sub
End Class
