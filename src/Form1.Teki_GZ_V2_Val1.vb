' Manages a pool of moving sprites held in two-dimensional arrays indexed by owner Kazu0 and slot
' Kazu1, each placed relative to its owner's ch_Teki1_1_Px/Py position. SetTeki1_1_GZ_V2_Val1_0_0
' advances a per-owner counter and, through the SetPtn helpers, calls PutTeki1_1_GZ_V2_Val1_0_0 to
' activate slots on a fixed cadence. MoveTeki1_1_GZ_V2_Val1_0_0 then steers each active slot with
' a phase timer, steps it along its heading, retires it off screen and raises ch_Jiki1_1_BonBon
' when it overlaps the player box. DrawTeki1_1_GZ_V2_Val1_0_0 renders active slots rotated to
' their heading. m_Back_No (1, 2 or 3) selects the owners, formulas, paths and images, and slots
' 0–19 and 20–39 act as mirrored left and right halves.
Imports System.Drawing.Drawing2D

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

#Region "宣言"

#End Region

	''' <summary>
	''' Works only on an idle slot (active = 0), so a call for a slot still in flight changes
	''' nothing. The start position depends on m_Back_No and the owner range, with separate x
	''' offsets for each half; speed, heading and timers are then reset before the slot is marked
	''' active.
	''' </summary>
	Private Sub PutTeki1_1_GZ_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		If (ch_Teki1_1_GZ_V2_Val1_0_0_active(Kazu0, Kazu1) = 0) Then
			If (m_Back_No = 1) Then
				If (Kazu0 >= 34 And Kazu0 <= 36) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						' Worked example: with Px = 300, Rt1_2 = 10 and Rt1_3 = 0, x = 300 − 21 −
						' 36 − 7 = 236. Both halves share y = Py + 33 + 4 * Rt1_4.
						ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 21 - 1 * 36 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 4.4 * ch_Teki1_1_Rt1_3(Kazu0)
						ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(Kazu0) + 175
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						' The right half flips the sign of the Rt1_2 and Rt1_3 terms and reduces
						' to Px + 87 + 0.7 * Rt1_2 + 4.4 * Rt1_3, so larger Rt values push the two
						' halves further apart.
						ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 21 + 1 * 36 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 4.4 * ch_Teki1_1_Rt1_3(Kazu0) + 72
						ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(Kazu0) + 175
					End If
				End If
				' For owners 43–47 both halves get the same point, x = Px + 55 + 0.7*Rt1_2 +
				' 4.5*Rt1_3 + 4.3*Rt1_4 and y = Py + 182. They separate only later, because
				' MoveTeki gives the two halves opposite zigzag headings.
				If (Kazu0 >= 43 And Kazu0 <= 47) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 1 * 40 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 4.3 * ch_Teki1_1_Rt1_4(Kazu0) + 25 + 1 * 15
						ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 40 - 94 + 158 + 200
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 1 * 40 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 4.3 * ch_Teki1_1_Rt1_4(Kazu0) + 25 + 1 * 15
						ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 40 - 94 + 158 + 200
					End If
				End If

			End If
			If (m_Back_No = 2) Then
				If (Kazu0 >= 16 And Kazu0 <= 19) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						' Reduces to Px − 10 − 0.5*Rt1_2 for the left half and to Px + 40 +
						' 0.5*Rt1_2 for the right half. Both halves use y = Py + 64 + 2.5*Rt1_3.
						ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 1 * 25 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 5 * 5
						ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 54 - 25 + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 12 * 5
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 1 * 25 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 5 * 5
						ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 54 - 25 + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 12 * 5
					End If
				End If
				If (Kazu0 >= 43 And Kazu0 <= 46) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						' "- -1 * 40" adds 40, so x reduces to Px − 25 − 1.4*Rt1_2 − 4.5*Rt1_3
						' here and to Px + 55 + 1.4*Rt1_2 + 4.5*Rt1_3 for the right half. Both
						' halves use y = Py + 65.
						ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 1 * 40 - 1.4 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0) - -1 * 40
						ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 44 + 160
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 1 * 40 + 1.4 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0) - -1 * 40
						ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 44 + 160
					End If
				End If

			End If
			If (m_Back_No = 3) Then
				If (Kazu0 >= 20 And Kazu0 <= 25) Then
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						' Same layout as stage 2 owners 43–46, with coefficients 1 and 3.8: x = Px
						' − 25 − Rt1_2 − 3.8*Rt1_3 on the left, Px + 55 + Rt1_2 + 3.8*Rt1_3 on the
						' right, and y = Py + 65.
						ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 1 * 40 - 1 * ch_Teki1_1_Rt1_2(Kazu0) - 3.8 * ch_Teki1_1_Rt1_3(Kazu0) - -1 * 40
						ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 27 - 43 + 160
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 1 * 40 + 1 * ch_Teki1_1_Rt1_2(Kazu0) + 3.8 * ch_Teki1_1_Rt1_3(Kazu0) - -1 * 40
						ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 27 - 43 + 160
					End If
				End If

			End If

			' MoveTeki multiplies these speeds by cos and sin of dr, so each call moves a slot 10
			' units along its heading. For example, dr = π/4 gives about +7.07 on each axis.
			If (Kazu1 >= 0 And Kazu1 <= 39) Then
				ch_Teki1_1_GZ_V2_Val1_0_0_dx(Kazu0, Kazu1) = 0 + 1 * 10
				ch_Teki1_1_GZ_V2_Val1_0_0_dy(Kazu0, Kazu1) = 0 + 1 * 10
			End If

			If (Kazu1 >= 0 And Kazu1 <= 39) Then
				' With π/2, cos is 0 and sin is 1, so a fresh slot first heads straight toward
				' increasing y until the phase table changes dr.
				ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2
			End If
			' Zeroing drt means the first move call sees drt = 1 and enters the first phase of its
			' path.
			ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_GZ_V2_Val1_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_GZ_V2_Val1_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_GZ_V2_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_GZ_V2_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

			' This is set last because MoveTeki and DrawTeki touch only slots whose flag is 1.
			ch_Teki1_1_GZ_V2_Val1_0_0_active(Kazu0, Kazu1) = 1
		End If
	End Sub

	''' <summary>
	''' Activates only left-half slot i, when the owner's counter equals 5*i. For example, i = 4
	''' fires at cnt 20.
	''' </summary>
	Private Sub SetPtn1Teki1_1_GZ_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If (ch_Teki1_1_GZ_V2_Val1_0_0_cnt(Kazu0) = 5 * i) Then
			PutTeki1_1_GZ_V2_Val1_0_0(Kazu0, i)
		End If
	End Sub
	''' <summary>
	''' Activates the mirrored pair i and 20 + i in the same call when cnt = 5*i. For example, cnt
	''' 35 activates slots 7 and 27.
	''' </summary>
	Private Sub SetPtn5Teki1_1_GZ_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If (ch_Teki1_1_GZ_V2_Val1_0_0_cnt(Kazu0) = 5 * i) Then
			PutTeki1_1_GZ_V2_Val1_0_0(Kazu0, i)
			PutTeki1_1_GZ_V2_Val1_0_0(Kazu0, 20 + i)
		End If
	End Sub
	''' <summary>
	''' Pairs slots like SetPtn5 does, but on a three-step cadence, so pair i fires at cnt = 3*i.
	''' </summary>
	Private Sub SetPtn3Teki1_1_GZ_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If (ch_Teki1_1_GZ_V2_Val1_0_0_cnt(Kazu0) = 3 * i) Then
			PutTeki1_1_GZ_V2_Val1_0_0(Kazu0, i)
			PutTeki1_1_GZ_V2_Val1_0_0(Kazu0, 20 + i)
		End If
	End Sub

	''' <summary>
	''' The counter is incremented before the pattern checks, so SetPtn5 compares against the new
	''' value. The values 5*i are all distinct, so at most one pair fires per call.
	''' </summary>
	Private Sub SetTeki1_1_GZ_V2_Val1_0_0(ByVal Kazu0 As Integer)
		ch_Teki1_1_GZ_V2_Val1_0_0_cnt(Kazu0) += 1

		If (m_Back_No = 1) Then
			' VB's And binds tighter than Or, so this reads as two ranges: 34–36 or 43–47.
			If (Kazu0 >= 34 And Kazu0 <= 36 Or Kazu0 >= 43 And Kazu0 <= 47) Then
				Dim i As Integer
				For i = 0 To 19
					SetPtn5Teki1_1_GZ_V2_Val1_0_0(Kazu0, i)
				Next
				' At cnt 95 the loop has just fired pair 19. Resetting to 0 lets the next
				' increment restart the cycle at 1, so pairs 1–19 come every five calls. A pair
				' whose slots are still active is skipped by PutTeki's guard rather than
				' respawned.
				If (ch_Teki1_1_GZ_V2_Val1_0_0_cnt(Kazu0) >= 19 * 5) Then
					ch_Teki1_1_GZ_V2_Val1_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If

		If (m_Back_No = 2) Then
			If (Kazu0 >= 16 And Kazu0 <= 19 Or Kazu0 >= 43 And Kazu0 <= 46) Then
				Dim i As Integer
				For i = 0 To 19
					SetPtn5Teki1_1_GZ_V2_Val1_0_0(Kazu0, i)
				Next
				If (ch_Teki1_1_GZ_V2_Val1_0_0_cnt(Kazu0) >= 19 * 5) Then
					ch_Teki1_1_GZ_V2_Val1_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If

		If (m_Back_No = 3) Then
			If (Kazu0 >= 20 And Kazu0 <= 25) Then
				Dim i As Integer
				For i = 0 To 19
					SetPtn5Teki1_1_GZ_V2_Val1_0_0(Kazu0, i)
				Next
				If (ch_Teki1_1_GZ_V2_Val1_0_0_cnt(Kazu0) >= 19 * 5) Then
					ch_Teki1_1_GZ_V2_Val1_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' Each active slot has drt advanced and mapped to a heading, then moves by dx*cos(dr) and
	''' dy*sin(dr), is retired outside the bounds and is hit-tested. Active slots whose owner is
	''' outside the current stage's ranges keep their last heading.
	''' </summary>
	Private Sub MoveTeki1_1_GZ_V2_Val1_0_0()
		Dim Kazu0 As Integer
		Dim Kazu1 As Integer
		For Kazu0 = 0 To ch_Teki1_1_MAX
			For Kazu1 = 0 To ch_Teki1_1_GZ_V2_Val1_0_0_MAX
				If (ch_Teki1_1_GZ_V2_Val1_0_0_active(Kazu0, Kazu1) = 1) Then

					If (m_Back_No = 1) Then

						If (Kazu0 >= 34 And Kazu0 <= 36 Or Kazu0 >= 43 And Kazu0 <= 47) Then
							' Stage 1 zigzags with a 20-call period. The left half heads 3π/4 (x
							' falling, y rising) for drt 1–10 and π/4 for drt 11–20; the right
							' half does the reverse. At drt 20 the heading is set first and drt
							' then wraps to 0.
							ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) += 1
							If (Kazu1 >= 0 And Kazu1 <= 19) Then
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 10 * 1) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2 * 1.5
								End If
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 11 And ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 10 * 2) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2 / 2
								End If
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 10 * 2) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
								End If
							End If
							If (Kazu1 >= 20 And Kazu1 <= 39) Then
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 10 * 1) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2 / 2
								End If
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 11 And ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 10 * 2) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2 * 1.5
								End If
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 10 * 2) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
								End If
							End If

						End If

					End If

					If (m_Back_No = 2) Then

						If (Kazu0 >= 16 And Kazu0 <= 19) Then
							' Runs the same 20-call zigzag as stage 1, but each half starts in the
							' opposite direction; the left half begins at π/4.
							ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) += 1
							If (Kazu1 >= 0 And Kazu1 <= 19) Then
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 10 * 1) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2 / 2
								End If
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 11 And ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 10 * 2) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2 * 1.5
								End If
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 10 * 2) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
								End If
							End If
							If (Kazu1 >= 20 And Kazu1 <= 39) Then
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 10 * 1) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2 * 1.5
								End If
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 11 And ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 10 * 2) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2 / 2
								End If
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 10 * 2) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
								End If
							End If

						End If
						If (Kazu0 >= 43 And Kazu0 <= 46) Then
							' The slot drops straight (π/2) for drt 1–15. For drt 16–300 the left
							' half, spawned on the left, turns to π/4 and the right half to 3π/4,
							' so the halves angle toward each other; drt wraps only at 301.
							ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) += 1
							If (Kazu1 >= 0 And Kazu1 <= 19) Then
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 10 * 1 + 5) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2
								End If
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 10 * 1 + 5 + 1 And ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 30 * 10) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2 / 2
								End If
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 30 * 10 + 1) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
								End If
							End If
							If (Kazu1 >= 20 And Kazu1 <= 39) Then
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 10 * 1 + 5) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2
								End If
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 10 * 1 + 5 + 1 And ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 30 * 10) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2 * 1.5
								End If
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 30 * 10 + 1) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
								End If
							End If

						End If

					End If

					If (m_Back_No = 3) Then

						If (Kazu0 >= 20 And Kazu0 <= 25) Then
							' The slot drops straight for drt 1–4, then follows two diagonal
							' phases, 5–14 and 15–24. Reaching 24 rewinds drt to 5 rather than 0,
							' so the drop happens once; after that the next increment lands on 6
							' and the diagonals alternate.
							ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) += 1
							If (Kazu1 >= 0 And Kazu1 <= 19) Then
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 4) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2
								End If
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 5 And ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 14) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2 / 2
								End If
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 15 And ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 24) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2 * 1.5
								End If
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 24) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) = 5
								End If
							End If
							If (Kazu1 >= 20 And Kazu1 <= 39) Then
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 4) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2
								End If
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 5 And ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 14) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2 * 1.5
								End If
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 15 And ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 24) Then
									' π/2/2.25 is 40°, so each call moves about 7.66 in x and 6.43
									' in y instead of 7.07 on each axis.
									ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2 / 2.25
								End If
								If (ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 24) Then
									ch_Teki1_1_GZ_V2_Val1_0_0_drt(Kazu0, Kazu1) = 5
								End If
							End If

						End If

					End If

					' Screen y grows downward, so a heading of π/2 moves straight down the bitmap
					' and π/4 moves down and to the right.
					ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_GZ_V2_Val1_0_0_dx(Kazu0, Kazu1) * Cos(ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1))
					ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_GZ_V2_Val1_0_0_dy(Kazu0, Kazu1) * Sin(ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1))

					' A slot that leaves the band WG−130 … B270+WG+130 in x or −60 … B480+60 in y
					' is parked at x = B270 + 2550, y = (B480 − 10)/2. Its speed is zeroed and
					' active cleared, so PutTeki can reuse it.
					If (ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) <= -130 + WG Or ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) >= B270 + WG + 130 Or ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) <= -1 * 60 Or ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) >= B480 + 60) Then
						ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) = B270 + 10 * 255
						ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
						ch_Teki1_1_GZ_V2_Val1_0_0_dx(Kazu0, Kazu1) = 0
						ch_Teki1_1_GZ_V2_Val1_0_0_dy(Kazu0, Kazu1) = 0
						ch_Teki1_1_GZ_V2_Val1_0_0_active(Kazu0, Kazu1) = 0
					End If

					' The hit box is 30×40: x from Px+20 to Px+50 and y from Py+30 to Py+70 of the
					' player. An overlap only sets ch_Jiki1_1_BonBon to 1 and leaves the slot
					' active. The test runs while ch_Jiki1_1_Active is 1 or BonBon is still 0.
					If (ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) > 0) Then
						If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
							If (ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And _
								ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 20 + 30) Then
								If (ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And _
									ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 30 + 40) Then
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If

				End If
			Next Kazu1
		Next Kazu0
	End Sub

	''' <summary>
	''' Each sprite is rotated about its (x, y) by −90 plus dr in degrees. So dr = π/2 draws it
	''' upright, and π/4 or 3π/4 tilt it by −45° or +45°.
	''' </summary>
	Private Sub DrawTeki1_1_GZ_V2_Val1_0_0(ByVal CanvasWork As Bitmap)

		If (m_Back_No = 1) Then
			Dim Kazu0 As Integer
			For Kazu0 = 34 To 36
				Dim Kazu1 As Integer
				For Kazu1 = 0 To ch_Teki1_1_GZ_V2_Val1_0_0_MAX
					If (ch_Teki1_1_GZ_V2_Val1_0_0_active(Kazu0, Kazu1) = 1) Then
						Dim DgrMat As New Matrix()
						' CType to Integer rounds the angle and the pivot, so headings are drawn
						' to the nearest whole degree and pixel.
						DgrMat.RotateAt(CType(-90 + ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) * 180 / PI, Integer), _
										New Point(CType(ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1), Integer), CType(ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1), Integer)))
						' A new Graphics per sprite holds only that sprite's transform. Disposing
						' it and the Matrix right after drawing stops one rotation from carrying
						' over to the next sprite and frees the GDI+ objects on each pass.
						Dim Gra As Graphics = Graphics.FromImage(CanvasWork)
						Gra.Transform = DgrMat
						If (Kazu0 >= 34 And Kazu0 <= 36) Then
							' Source and destination are both 14×42, taken from the image's
							' top-left corner, so the copy is 1:1 with no scaling. Offsetting by
							' half the size (7, 21) centres the sprite on the rotation pivot.
							Gra.DrawImage(PicSt1_Bzak0_3_Val01.Image, _
										 New Rectangle(New Point(CType(ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) - 7, Integer), CType(ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) - 21, Integer)), _
														New Size(2 * 7, 3 * 14)), _
										 New Rectangle(New Point(0, 0), _
														New Size(2 * 7, 3 * 14)), _
										  GraphicsUnit.Pixel)
						End If
						Gra.Dispose()
						DgrMat.Dispose()
					End If
				Next Kazu1
			Next Kazu0

			For Kazu0 = 43 To 47
				Dim Kazu1 As Integer
				For Kazu1 = 0 To ch_Teki1_1_GZ_V2_Val1_0_0_MAX
					If (ch_Teki1_1_GZ_V2_Val1_0_0_active(Kazu0, Kazu1) = 1) Then
						Dim DgrMat As New Matrix()
						DgrMat.RotateAt(CType(-90 + ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) * 180 / PI, Integer), _
										New Point(CType(ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1), Integer), CType(ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1), Integer)))
						Dim Gra As Graphics = Graphics.FromImage(CanvasWork)
						Gra.Transform = DgrMat
						If (Kazu0 >= 43 And Kazu0 <= 47) Then
							' Uses the same centring for a 16×34 region, offset by 8 and 17.
							Gra.DrawImage(PicSt1_Bzak1_4_Val00.Image, _
										 New Rectangle(New Point(CType(ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) - 8, Integer), CType(ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) - 17, Integer)), _
														New Size(2 * 8, 3 * 12 - 2)), _
										 New Rectangle(New Point(0, 0), _
														New Size(2 * 8, 3 * 12 - 2)), _
										  GraphicsUnit.Pixel)
						End If
						Gra.Dispose()
						DgrMat.Dispose()
					End If
				Next Kazu1
			Next Kazu0
		End If

		If (m_Back_No = 2) Then
			Dim Kazu0 As Integer
			For Kazu0 = 16 To 19
				Dim Kazu1 As Integer
				For Kazu1 = 0 To ch_Teki1_1_GZ_V2_Val1_0_0_MAX
					If (ch_Teki1_1_GZ_V2_Val1_0_0_active(Kazu0, Kazu1) = 1) Then
						Dim DgrMat As New Matrix()
						DgrMat.RotateAt(CType(-90 + ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) * 180 / PI, Integer), _
										New Point(CType(ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1), Integer), CType(ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1), Integer)))
						Dim Gra As Graphics = Graphics.FromImage(CanvasWork)
						Gra.Transform = DgrMat

						If (Kazu0 >= 16 And Kazu0 <= 19) Then
							' Uses a 12×38 region, offset by 6 and 19 so it centres on (x, y).
							Gra.DrawImage(PicSt2_Bzak0_1_Val00.Image, _
										 New Rectangle(New Point(CType(ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) - 6, Integer), CType(ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) - 19, Integer)), _
														New Size(2 * 6, 3 * 12 + 2)), _
										 New Rectangle(New Point(0, 0), _
														New Size(2 * 6, 3 * 12 + 2)), _
										  GraphicsUnit.Pixel)
						End If
						Gra.Dispose()
						DgrMat.Dispose()

					End If
				Next Kazu1
			Next Kazu0

			For Kazu0 = 43 To 46
				Dim Kazu1 As Integer
				For Kazu1 = 0 To ch_Teki1_1_GZ_V2_Val1_0_0_MAX
					If (ch_Teki1_1_GZ_V2_Val1_0_0_active(Kazu0, Kazu1) = 1) Then
						Dim DgrMat As New Matrix()
						DgrMat.RotateAt(CType(-90 + ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) * 180 / PI, Integer), _
										New Point(CType(ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1), Integer), CType(ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1), Integer)))
						Dim Gra As Graphics = Graphics.FromImage(CanvasWork)
						Gra.Transform = DgrMat
						If (Kazu0 >= 43 And Kazu0 <= 46) Then
							' Uses a 38×46 region, offset by 19 and 23 so it centres on (x, y).
							Gra.DrawImage(PicSt2_Bzak2_2_Val00.Image, _
										 New Rectangle(New Point(CType(ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) - 19, Integer), CType(ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) - 23, Integer)), _
														New Size(2 * 19, 3 * 16 - 2)), _
										 New Rectangle(New Point(0, 0), _
														New Size(2 * 19, 3 * 16 - 2)), _
										  GraphicsUnit.Pixel)
						End If
						Gra.Dispose()
						DgrMat.Dispose()
					End If
				Next Kazu1
			Next Kazu0

		End If

		If (m_Back_No = 3) Then

			Dim Kazu0 As Integer
			For Kazu0 = 20 To 25
				Dim Kazu1 As Integer
				For Kazu1 = 0 To ch_Teki1_1_GZ_V2_Val1_0_0_MAX
					If (ch_Teki1_1_GZ_V2_Val1_0_0_active(Kazu0, Kazu1) = 1) Then
						Dim DgrMat As New Matrix()
						DgrMat.RotateAt(CType(-90 + ch_Teki1_1_GZ_V2_Val1_0_0_dr(Kazu0, Kazu1) * 180 / PI, Integer), _
										New Point(CType(ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1), Integer), CType(ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1), Integer)))
						Dim Gra As Graphics = Graphics.FromImage(CanvasWork)
						Gra.Transform = DgrMat

						' Uses a 12×32 region centred with offsets 6 and 16. No inner range test
						' is needed because the loop already limits Kazu0 to 20–25.
						Gra.DrawImage(PicSt3_Bzak0_4_Val01.Image, _
										 New Rectangle(New Point(CType(ch_Teki1_1_GZ_V2_Val1_0_0_x(Kazu0, Kazu1) - 6, Integer), CType(ch_Teki1_1_GZ_V2_Val1_0_0_y(Kazu0, Kazu1) - 16, Integer)), _
														New Size(2 * 6, 2 * 16)), _
										 New Rectangle(New Point(0, 0), _
														New Size(2 * 6, 2 * 16)), _
										  GraphicsUnit.Pixel)
						Gra.Dispose()
						DgrMat.Dispose()
					End If
				Next Kazu1
			Next Kazu0

		End If

	End Sub


End Class
