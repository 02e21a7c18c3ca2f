' Runs a grid of spawnable slots indexed by enemy number Kazu0 and slot number Kazu1, where slots
' 0–19 and 20–39 form left/right mirror pairs. InitTeki1_1_BW_V2_Val1_0_0 runs first: it parks
' every slot at one fixed point, clears its state and zeroes each enemy's counter.
' SetTeki1_1_BW_V2_Val1_0_0 is then called repeatedly per enemy, advancing that enemy's counter
' and, for enemy numbers the current m_Back_No lists, passing slot pairs to
' PutTeki1_1_BW_V2_Val1_0_0 on the ticks SetPtn4 selects. PutTeki anchors each new slot to the
' enemy's ch_Teki1_1_Px/Py, gives it starting motion values and marks it active.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	Const ch_Jiki1_1_Bakuhatuen1_1_0_MAX As Integer = 128




	''' <summary>
	''' Both loops run inclusive to the *_MAX constants, so every array needs MAX+1 entries per
	''' dimension. Each slot starts at x = B270 + 2550, y = (B480 - 10) / 2 with active = 0, which
	''' is the state PutTeki requires before it will place a slot.
	''' </summary>
	Private Sub InitTeki1_1_BW_V2_Val1_0_0()
		Dim Kazu0 As Integer
		Dim Kazu1 As Integer

		For Kazu0 = 0 To ch_Teki1_1_MAX
			For Kazu1 = 0 To ch_Teki1_1_BW_V2_Val1_0_0_MAX
				ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = B270 + 2550
				ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = (B480 - (10)) / 2
				ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 0
				ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 0
				ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = 0
				ch_Teki1_1_BW_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
				ch_Teki1_1_BW_V2_Val1_0_0_acnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_BW_V2_Val1_0_0_stf(Kazu0, Kazu1) = 0
				ch_Teki1_1_BW_V2_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
				ch_Teki1_1_BW_V2_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_BW_V2_Val1_0_0_active(Kazu0, Kazu1) = 0
			Next
			' The counter is cleared per enemy, outside the slot loop, so each enemy's spawn cycle
			' in SetTeki starts from zero after initialisation.
			ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 0
		Next

	End Sub

	''' <summary>
	''' Only an inactive slot is placed, so calling this again for a slot that is still active
	''' changes nothing. Position depends on m_Back_No and on the range Kazu0 falls in; if no branch
	''' matches, x and y keep whatever they already held, such as the parking point from Init, yet
	''' the slot is still activated below.
	''' </summary>
	Private Sub PutTeki1_1_BW_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		If ch_Teki1_1_BW_V2_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
			' 置く
			If m_Back_No = 1 Then
				' In the branches below, slots 0–19 go left and 20–39 go right of Px + 15. Here
				' the left x works out to Px - 65 - S and the right x to Px + 95 + S, where S =
				' 0.7·Rt1_2 + 4.5·Rt1_3 + 4.3·Rt1_4, both at y = Py - 176.
				If 43 <= Kazu0 And Kazu0 <= 47 Then
					If 0 <= Kazu1 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0) - 4.3 * ch_Teki1_1_Rt1_4(Kazu0)
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 40 - 94
					End If
					If 20 <= Kazu1 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 4.3 * ch_Teki1_1_Rt1_4(Kazu0) + 80
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 40 - 94
					End If
				End If
				' Enemy 56 uses fixed offsets: with Kazu1 = 5 the slot lands at (Px - 147, Py -
				' 153) and with Kazu1 = 25 at (Px + 177, Py - 153), 162 either side of Px + 15.
				If Kazu0 = 56 Then
					If 0 <= Kazu1 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 162
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 12
					End If
					If 20 <= Kazu1 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 162
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 12
					End If
				End If
			End If
			If m_Back_No = 2 Then
				' Left x is Px - 65 - S and right x Px + 95 + S with S = 1.4·Rt1_2 + 4.5·Rt1_3; y
				' is Py - 95 on both sides.
				If 28 <= Kazu0 And Kazu0 <= 33 Then
					If 0 <= Kazu1 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0)
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 44
					End If
					If 20 <= Kazu1 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 80
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 44
					End If
				End If
				If Kazu0 = 56 Then
					If 0 <= Kazu1 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 101
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 33
					End If
					If 20 <= Kazu1 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 101
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 33
					End If
				End If
			End If
			If m_Back_No = 3 Then
				' The constants reduce to Px - 105 - S on the left and Px + 135 + S on the right,
				' with S = Rt1_2 + 3.8·Rt1_3 + Rt1_4 and y = Py - 158.
				If 20 <= Kazu0 And Kazu0 <= 25 Then
					If 0 <= Kazu1 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 19 - 34 - ch_Teki1_1_Rt1_2(Kazu0) - 3.8 * ch_Teki1_1_Rt1_3(Kazu0) - 13 - 39 - ch_Teki1_1_Rt1_4(Kazu0)
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 27 - 43 + 30 - 93
					End If
					If 20 <= Kazu1 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 19 + 34 + ch_Teki1_1_Rt1_2(Kazu0) + 3.8 * ch_Teki1_1_Rt1_3(Kazu0) + 13 + 39 + ch_Teki1_1_Rt1_4(Kazu0) + 68
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 27 - 43 + 30 - 93
					End If
				End If
				' Enemy 39 in this layout spreads by 2·Rt1_2 only: x = Px - 65 - 2·Rt1_2 or Px +
				' 95 + 2·Rt1_2, with y = Py - 85.
				If Kazu0 = 39 Then
					If 0 <= Kazu1 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 2 * ch_Teki1_1_Rt1_2(Kazu0)
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 60
					End If
					If 20 <= Kazu1 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 2 * ch_Teki1_1_Rt1_2(Kazu0) + 80
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 60
					End If
				End If
				' Fixed offsets of 67 either side of Px + 15, at y = Py - 124.
				If Kazu0 = 56 Then
					If 0 <= Kazu1 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 67
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 41
					End If
					If 20 <= Kazu1 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 67
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 41
					End If
				End If
			End If
			If m_Back_No = 4 Then
				If 28 <= Kazu0 And Kazu0 <= 31 Then
					If 0 <= Kazu1 And Kazu1 <= 19 Then
						' Left x = Px - 145 - S, right x = Px + 175 + S with S = 0.8·Rt1_2 +
						' 2.7·Rt1_3; y = Py - 212.
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 - 80 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0)
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 48 - 26 - 20 - 118
					End If
					If 20 <= Kazu1 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 + 80 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 160
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 48 - 26 - 20 - 118
					End If
				End If
				' Each side also sits on a radius-170 circle whose angle in degrees is 262 or 278
				' plus 1.5·Rt1_10, converted to radians for Math.Cos and Math.Sin. With Rt1_10 =
				' 0, cos gives about -23.7 and +23.7 and sin about -168.3, so y is about Py - 220
				' and the pair stays mirrored about Px + 15; other Rt1_10 values turn both angles
				' together, so the two sides no longer mirror.
				If 32 <= Kazu0 And Kazu0 <= 35 Then
					If 0 <= Kazu1 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - ch_Teki1_1_Rt1_2(Kazu0) - ch_Teki1_1_Rt1_3(Kazu0) + 45 + 170 * Math.Cos((262 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 33 - 32 - 128 + 166 + 170 * Math.Sin((262 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					End If
					If 20 <= Kazu1 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + ch_Teki1_1_Rt1_2(Kazu0) + ch_Teki1_1_Rt1_3(Kazu0) + 45 + 170 * Math.Cos((278 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 33 - 32 - 128 + 166 + 170 * Math.Sin((278 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					End If
				End If
				' The same circular scheme with radius 125: base x is Px - 55 - S or Px + 85 + S,
				' S = Rt1_2 + 1.3·Rt1_3 + 2.5·Rt1_4, and base y is Py - 174 before the sine term.
				If 36 <= Kazu0 And Kazu0 <= 39 Then
					If 0 <= Kazu1 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - ch_Teki1_1_Rt1_2(Kazu0) - 1.3 * ch_Teki1_1_Rt1_3(Kazu0) - 2.5 * ch_Teki1_1_Rt1_4(Kazu0) + 70 + 125 * Math.Cos((262 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 19 - 38 - 112 - 130 + 125 + 125 * Math.Sin((262 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					End If
					If 20 <= Kazu1 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + ch_Teki1_1_Rt1_2(Kazu0) + 1.3 * ch_Teki1_1_Rt1_3(Kazu0) + 2.5 * ch_Teki1_1_Rt1_4(Kazu0) + 70 + 125 * Math.Cos((278 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 19 - 38 - 112 - 130 + 125 + 125 * Math.Sin((278 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					End If
				End If
				' Fixed offsets of 87 either side of Px + 15, at y = Py - 139.
				If Kazu0 = 56 Then
					If 0 <= Kazu1 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 87
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 36
					End If
					If 20 <= Kazu1 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 87
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 36
					End If
				End If
			End If
			If m_Back_No = 5 Then
				' Left x = Px - 13 - S, right x = Px + 43 + S with S = 1.6·Rt1_2 + 1.8·Rt1_3; y =
				' Py - 222.
				If 13 <= Kazu0 And Kazu0 <= 15 Then
					If 0 <= Kazu1 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 1.6 * ch_Teki1_1_Rt1_2(Kazu0) - 1.8 * ch_Teki1_1_Rt1_3(Kazu0) + 45 + 17
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 3 - 138
					End If
					If 20 <= Kazu1 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 1.8 * ch_Teki1_1_Rt1_3(Kazu0) + 45 - 17
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 3 - 138
					End If
				End If
				' Fixed offsets with no Rt1 terms: x = Px - 84 or Px + 114, y = Py - 215.
				If 26 <= Kazu0 And Kazu0 <= 29 Then
					If 0 <= Kazu1 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 84
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 - 150
					End If
					If 20 <= Kazu1 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 84 + 198
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 - 150
					End If
				End If
				' Fixed offsets: x = Px - 46 or Px + 76, y = Py - 233.
				If 30 <= Kazu0 And Kazu0 <= 35 Then
					If 0 <= Kazu1 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 46
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 55 - 178
					End If
					If 20 <= Kazu1 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 46 + 122
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 55 - 178
					End If
				End If
				' Both sides share the angle 270 + 1.5·Rt1_10 degrees, so the radius-148 circle
				' term shifts them together instead of mirroring. At Rt1_10 = 0 it adds 0 to x and
				' -148 to y, giving y = Py - 193 and x = Px - 99 - S or Px + 129 + S, S =
				' 0.8·Rt1_2 + 1.6·Rt1_3.
				If 44 <= Kazu0 And Kazu0 <= 47 Then
					If 0 <= Kazu1 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 42 - 57 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 1.6 * ch_Teki1_1_Rt1_3(Kazu0) + 148 * Math.Cos((270 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 43 - 23 - 102 + 148 + 148 * Math.Sin((270 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					End If
					If 20 <= Kazu1 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 42 + 57 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 1.6 * ch_Teki1_1_Rt1_3(Kazu0) + 114 + 148 * Math.Cos((270 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 43 - 23 - 102 + 148 + 148 * Math.Sin((270 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					End If
				End If
				' Fixed offsets of 131 either side of Px + 15, at y = Py - 152.
				If Kazu0 = 56 Then
					If 0 <= Kazu1 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 131
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 13
					End If
					If 20 <= Kazu1 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 131
						ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 13
					End If
				End If
			End If
			' dx, dy and dr are set only for slot numbers 0–39; any other Kazu1 keeps its previous
			' motion values but is still activated below.
			If 0 <= Kazu1 And Kazu1 <= 39 Then
				ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
				ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
			End If
			If 0 <= Kazu1 And Kazu1 <= 39 Then
				ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = 4.71238898038469#
			End If
			ch_Teki1_1_BW_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_V2_Val1_0_0_acnt(Kazu0, Kazu1) = 0
			' stf starts at 1 while drt, acnt and the bonbon fields restart at 0, so a reused slot
			' carries none of those values over from its last run.
			ch_Teki1_1_BW_V2_Val1_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_BW_V2_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_V2_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			' Setting active to 1 marks the slot as taken, so later Put calls for it are skipped
			' until active is set back to 0.
			ch_Teki1_1_BW_V2_Val1_0_0_active(Kazu0, Kazu1) = 1
		End If

	End Sub

	''' <summary>
	''' Places slot i alone when the enemy's counter equals 5·i; for example, slot 3 is placed at
	''' count 15.
	''' </summary>
	Private Sub SetPtn1Teki1_1_BW_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If (ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 5 * i) Then
			PutTeki1_1_BW_V2_Val1_0_0(Kazu0, i)
		End If
	End Sub

	''' <summary>
	''' Places slot i and its mirror 20 + i together when the counter equals 4·i; with i = 7 that is
	''' count 28, spawning slots 7 and 27.
	''' </summary>
	Private Sub SetPtn4Teki1_1_BW_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

		If (ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 4 * i) Then
			PutTeki1_1_BW_V2_Val1_0_0(Kazu0, i)
			PutTeki1_1_BW_V2_Val1_0_0(Kazu0, 20 + i)
		End If

	End Sub

	''' <summary>
	''' The counter is raised before any check, so after a reset to 0 the next call tests count 1.
	''' Each call moves one enemy's cycle forward by one tick.
	''' </summary>
	Private Sub SetTeki1_1_BW_V2_Val1_0_0(ByVal Kazu0 As Integer)
		Dim i As Integer
		ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) += 1
		If m_Back_No = 1 Then
			' The enemy numbers accepted here match those PutTeki positions for this m_Back_No, so
			' every pair spawned in this layout gets a defined position.
			If (43 <= Kazu0 And Kazu0 <= 47) Or Kazu0 = 56 Then
				For i = 0 To 19
					SetPtn4Teki1_1_BW_V2_Val1_0_0(Kazu0, i)
				Next
				' Pair 19 fires at count 76, and then the counter drops to 0 in the same call. The
				' cycle therefore repeats every 76 calls, with pairs firing at counts 4, 8, … 76.
				If ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) >= 76 Then
					ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
		If m_Back_No = 2 Then
			If (28 <= Kazu0 And Kazu0 <= 33) Or Kazu0 = 56 Then
				For i = 0 To 19
					SetPtn4Teki1_1_BW_V2_Val1_0_0(Kazu0, i)
				Next
				If ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) >= 76 Then
					ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
		If m_Back_No = 3 Then
			If (20 <= Kazu0 And Kazu0 <= 25) Or Kazu0 = 39 Or Kazu0 = 56 Then
				For i = 0 To 19
					SetPtn4Teki1_1_BW_V2_Val1_0_0(Kazu0, i)
				Next
				If ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) >= 76 Then
					ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
		' The range 28–39 covers the three bands PutTeki positions separately: 28–31, 32–35 and
		' 36–39.
		If m_Back_No = 4 Then
			If (28 <= Kazu0 And Kazu0 <= 39) Or Kazu0 = 56 Then
				For i = 0 To 19
					SetPtn4Teki1_1_BW_V2_Val1_0_0(Kazu0, i)
				Next
				If ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) >= 76 Then
					ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
		If m_Back_No = 5 Then
			' These groups line up with PutTeki's layout-5 branches, and 26–35 spans its 26–29 and
			' 30–35 bands.
			If (13 <= Kazu0 And Kazu0 <= 15) Or (26 <= Kazu0 And Kazu0 <= 35) Or (44 <= Kazu0 And Kazu0 <= 47) Or Kazu0 = 56 Then
				For i = 0 To 19
					SetPtn4Teki1_1_BW_V2_Val1_0_0(Kazu0, i)
				Next
				If ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) >= 76 Then
					ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If

	End Sub

End Class
