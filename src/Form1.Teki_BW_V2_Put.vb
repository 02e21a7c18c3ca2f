' Initializes one inactive element (Kazu0, Kazu1) of the ch_Teki1_1_BW_V2_Val0_0_0 arrays and then
' marks it active. Its x and y come from row Kazu0 of ch_Teki1_1_Px and ch_Teki1_1_Py plus offsets
' that may use that row's Rt1_2, Rt1_3, Rt1_4, Rt1_10 or Mr1_1. The formula is picked first by
' m_Back_No (1 to 5), then by the range Kazu0 falls in. Kazu1 0 to 19 form a left half and 20 to
' 39 a right half, and most layouts mirror the two halves about Px + 15. Motion values, counters
' and flags are then reset to fixed starting values.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Kazu0 picks the row whose Px, Py and Rt/Mr values anchor the element, and Kazu1 picks the
	''' column within that row. Results go only into the shared Form1 arrays. If m_Back_No is
	''' outside 1 to 5, or Kazu0 matches none of that stage's ranges, x and y keep whatever they
	''' held before. The remaining fields are still reset and the element is still activated.
	''' </summary>
	Private Sub PutTeki1_1_BW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

		'生出パターン
		If ch_Teki1_1_BW_V2_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
			'敵１セット（分身）
			'ステージ１
			If m_Back_No = 1 Then
				' On stage 1, rows 16 to 19 place the halves 90 + 0.9 × Rt1_2 either side of Px +
				' 15, so a larger Rt1_2 spreads them apart. With Rt1_2 = 10 the left half lands at
				' Px − 84 and the right at Px + 114.
				If Kazu0 >= 16 And Kazu0 <= 19 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) 'ch_Teki1_1_Rt1_2がキーになる
                        ' The constants fold to Py − 77 − 2 × Rt1_3, and both halves share this y,
                        ' so only x differs between them.
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 51 + 20 - (2 * ch_Teki1_1_Rt1_3(Kazu0)) - 46
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 90
						ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 51 + 20 - (2 * ch_Teki1_1_Rt1_3(Kazu0)) - 46
					End If
				End If

				' Rows 28 to 33 use fixed points Px − 20 and Px + 50, which sit 35 either side of
				' Px + 15, both at Py − 25.
				If Kazu0 >= 28 And Kazu0 <= 33 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20
						ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 70
						ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25
					End If
				End If

				' The x constants fold to Px − 65 and Px + 95, which mirror about Px + 15, and
				' each half moves a further 0.7 × Rt1_2 + 1.3 × Rt1_3 outward. The y folds to Py −
				' 223 − 4 × Rt1_3, so Rt1_3 both widens the pair and lowers its y.
				If Kazu0 >= 43 And Kazu0 <= 47 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 1.3 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 40 - 181 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 1.3 * ch_Teki1_1_Rt1_3(Kazu0) + 80
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 40 - 181 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                End If

                ' Every stage gives row 56 the same shape, Px + 15 plus or minus a fixed gap; only
                ' the gap and the y change. Here the gap is 45 and y is Py − 153.
                If Kazu0 = 56 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 45
						ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 12
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 45
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 12
                    End If
                End If
            End If


			' On stage 2, rows 0 to 7 sit at fixed Px − 25 and Px + 55, 40 either side of Px + 15,
			' at Py + 10. This is the only stage 2 layout with a positive y offset.
			If m_Back_No = 2 Then
				If Kazu0 >= 0 And Kazu0 <= 7 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 40
						ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 40
						ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
					End If
				End If

				' Visual Basic binds And tighter than Or, so this matches rows 28 to 33 or rows 43
				' to 46. Row 47 is not included on this stage.
				If Kazu0 >= 28 And Kazu0 <= 33 Or Kazu0 >= 43 And Kazu0 <= 46 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The constants fold to Px − 75 − 0.5 × Rt1_2 and Px + 105 + 0.5 × Rt1_2,
                        ' with y at Py − 165 − 4 × Rt1_3. For Rt1_2 = 20 and Rt1_3 = 5 that gives
                        ' Px − 85, Px + 115 and Py − 185.
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 90
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                End If

                ' Row 56 on stage 2 differs from stage 1 only in y, which is Py − 152 instead of
                ' Py − 153.
                If Kazu0 = 56 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 45
						ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 13
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 45
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 13
                    End If
                End If
            End If

            ' On stage 3, these rows sit on a radius-40 circle centred on (Px + 15, Py + 15), at
            ' 250° and 290°, which mirror about 270°. Each unit of Rt1_10 turns both halves 1.5°
            ' in the same direction.
            If m_Back_No = 3 Then
				If Kazu0 >= 6 And Kazu0 <= 9 Or Kazu0 >= 26 And Kazu0 <= 38 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Math.Cos and Math.Sin take radians, hence the conversion. At Rt1_10 = 0,
						' cos 250° ≈ −0.342 and sin 250° ≈ −0.940, which put the left half near Px
						' + 1.3, Py − 22.6; the right half at 290° gets Px + 28.7 with the same y.
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + Math.Cos(((250 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180) * 40
						ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + Math.Sin(((250 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180) * 40
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + Math.Cos(((290 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180) * 40
						ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + Math.Sin(((290 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180) * 40
					End If
				End If

				' Rows 16 to 25 fold to Px − 75 − 0.5 × Rt1_3 and Px + 105 + 0.5 × Rt1_3 at a
				' fixed Py − 231. Here Rt1_3, not Rt1_2, sets the spread.
				If Kazu0 >= 16 And Kazu0 <= 25 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 27 - 43 - 136
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_3(Kazu0) + 90
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 27 - 43 - 136
                    End If
                End If

                ' For row 39 the constants fold to Px + 15 − 2 × Rt1_2 on the left and Px + 15 + 2
                ' × Rt1_2 on the right, both at Py − 85. When Rt1_2 = 0 the two halves coincide at
                ' Px + 15.
                If Kazu0 = 39 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 2 * ch_Teki1_1_Rt1_2(Kazu0) + 80
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 60
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 2 * ch_Teki1_1_Rt1_2(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 60
                    End If
                End If

                ' Rows 40 to 45 use the same angles as rows 6 to 9 but on a radius of 100. At
                ' Rt1_10 = 0 that puts the halves near Px − 19.2 and Px + 49.2, both at Py − 79.
                If Kazu0 >= 40 And Kazu0 <= 45 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + Math.Cos(((250 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180) * 100
						ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + Math.Sin(((250 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180) * 100
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + Math.Cos(((290 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180) * 100
						ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + Math.Sin(((290 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180) * 100
					End If
				End If

				' Row 56 on stage 3 sits at Px − 1 and Px + 31, at Py − 165.
				If Kazu0 = 56 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 16
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 16
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165
                    End If
                End If
            End If

            ' On stage 4, rows 0 to 3 use the same radius-40 ring as stage 3. The angle offset is
            ' ch_Teki1_1_Mr1_1 added in whole degrees, without the 1.5 factor used with Rt1_10.
            If m_Back_No = 4 Then
				If Kazu0 >= 0 And Kazu0 <= 3 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + Math.Cos(((250 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI) / 180) * 40
						ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + Math.Sin(((250 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI) / 180) * 40
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + Math.Cos(((290 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI) / 180) * 40
						ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + Math.Sin(((290 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI) / 180) * 40
					End If
				End If

				' Rows 4 to 9 subtract 1.5 × Rt1_10, so they turn opposite to rows 10 to 12, which
				' add it. With Rt1_10 = 20 the left half is at 220° here and at 280° there.
				If Kazu0 >= 4 And Kazu0 <= 9 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + Math.Cos(((250 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180) * 40
						ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + Math.Sin(((250 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180) * 40
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + Math.Cos(((290 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180) * 40
						ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + Math.Sin(((290 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180) * 40
					End If
				End If

				If Kazu0 >= 10 And Kazu0 <= 12 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + Math.Cos(((250 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180) * 40
						ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + Math.Sin(((250 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180) * 40
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + Math.Cos(((290 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180) * 40
						ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + Math.Sin(((290 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180) * 40
					End If
				End If

				' Both x formulas fold to Px + 15 ∓ (Rt1_2 + 0.7 × Rt1_3), plus a radius-102
				' circle term centred on y = Py − 40. The left angle is 180° − θ and the right is
				' −θ, with θ = 1.2 × Rt1_10. Cosine therefore mirrors x, while sine keeps its sign
				' on the left and flips it on the right, so the pair stays point-symmetric about
				' (Px + 15, Py − 40).
				If Kazu0 >= 13 And Kazu0 <= 15 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 105 - 120 - ch_Teki1_1_Rt1_2(Kazu0) - 0.7 * ch_Teki1_1_Rt1_3(Kazu0) + 240 + 102 * Math.Cos(((180 - 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180)
                        ' With Rt1_10 = 25, θ = 30°, which puts the left half at Py + 11 and the
                        ' right at Py − 91. With Rt1_10 = 0 both halves sit at Py − 40, each 102 +
                        ' Rt1_2 + 0.7 × Rt1_3 from Px + 15.
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 22 - 43 + 50 + 102 * Math.Sin(((180 - 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 105 + 120 + ch_Teki1_1_Rt1_2(Kazu0) + 0.7 * ch_Teki1_1_Rt1_3(Kazu0) + 102 * Math.Cos((-(1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 22 - 43 + 50 + 102 * Math.Sin((-(1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180)
                    End If
                End If

                ' Rows 28 to 31 fold to Px + 15 ∓ (0.8 × Rt1_2 + 2.7 × Rt1_3) at a fixed Py − 212.
                If Kazu0 >= 28 And Kazu0 <= 31 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 - 80 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 160
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 48 - 26 - 20 - 118
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 + 80 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 48 - 26 - 20 - 118
                    End If
                End If

                ' Each half circles its own centre with radius 170: Px − 30 − Rt1_2 − Rt1_3 on the
                ' left and Px + 60 + Rt1_2 + Rt1_3 on the right, both at Py − 52. Both halves add
                ' 1.5 × Rt1_10 to their angle, so as Rt1_10 grows they swing the same way instead
                ' of mirroring each other.
                If Kazu0 >= 32 And Kazu0 <= 35 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The left shot uses 278° and the right 262°, mirrored about 270°. At
                        ' Rt1_10 = 0, x is about Px−6.3−Rt1_2−Rt1_3 and Px+36.3+Rt1_2+Rt1_3, and y
                        ' is about Py−220.3.
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - ch_Teki1_1_Rt1_2(Kazu0) - ch_Teki1_1_Rt1_3(Kazu0) + 45 + 170 * Math.Cos(((278 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 33 - 32 - 128 + 166 + 170 * Math.Sin(((278 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + ch_Teki1_1_Rt1_2(Kazu0) + ch_Teki1_1_Rt1_3(Kazu0) + 45 + 170 * Math.Cos(((262 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 33 - 32 - 128 + 166 + 170 * Math.Sin(((262 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180)
                    End If
                End If

                ' Rows 36 to 39 follow the same scheme with radius 125, centred on Px − 55 − Rt1_2
                ' − 1.3 × Rt1_3 − 2.5 × Rt1_4 and its mirror Px + 85 + …, both at Py − 174. With
                ' all Rt values at zero the halves land near Px − 37.6 and Px + 67.6, at Py −
                ' 297.8.
                If Kazu0 >= 36 And Kazu0 <= 39 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - ch_Teki1_1_Rt1_2(Kazu0) - 1.3 * ch_Teki1_1_Rt1_3(Kazu0) - 2.5 * ch_Teki1_1_Rt1_4(Kazu0) + 70 + 125 * Math.Cos(((278 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 19 - 38 - 112 - 130 + 125 + 125 * Math.Sin(((278 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + ch_Teki1_1_Rt1_2(Kazu0) + 1.3 * ch_Teki1_1_Rt1_3(Kazu0) + 2.5 * ch_Teki1_1_Rt1_4(Kazu0) + 70 + 125 * Math.Cos(((262 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 19 - 38 - 112 - 130 + 125 + 125 * Math.Sin(((262 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180)
                    End If
                End If

                ' Row 56 on stage 4 sits at Px − 9 and Px + 39, at Py − 175.
                If Kazu0 = 56 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 24
						ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 24
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175
                    End If
                End If
            End If

            ' On stage 5, rows 13 to 15 fold to Px + 7 and Px + 23, only 16 apart around Px + 15
            ' when Rt1_2 and Rt1_3 are zero. Each half moves a further 1.6 × Rt1_2 + 1.8 × Rt1_3
            ' outward, and y is fixed at Py − 222.
            If m_Back_No = 5 Then
				If Kazu0 >= 13 And Kazu0 <= 15 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 1.6 * ch_Teki1_1_Rt1_2(Kazu0) - 1.8 * ch_Teki1_1_Rt1_3(Kazu0) + 45 + 37
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 3 - 138
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 1.8 * ch_Teki1_1_Rt1_3(Kazu0) + 45 - 37
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 3 - 138
                    End If
                End If

                ' Rows 16 to 19 sit at fixed Px − 25 and Px + 55, at Py − 65.
                If Kazu0 >= 16 And Kazu0 <= 19 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 1 - 16 - 8
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 50
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 1 + 16 + 8 + 32
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 50
                    End If
                End If

                ' Rows 26 to 29 and rows 30 to 35 share x values Px − 15 and Px + 39, centred on
                ' Px + 12 rather than Px + 15. They differ only in y: Py − 229 here and Py − 237
                ' for rows 30 to 35.
                If Kazu0 >= 26 And Kazu0 <= 29 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 27 + 12
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 - 164
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 27 + 84 - 18
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 - 164
                    End If
                End If

                If Kazu0 >= 30 And Kazu0 <= 35 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 27 + 12
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 55 - 182
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 27 + 84 - 18
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 55 - 182
                    End If
                End If

                ' In this layout both halves use the same angle, 270° + 1.5 × Rt1_10, so they move
                ' together and keep a constant gap of 114 + 1.6 × Rt1_2 + 3.2 × Rt1_3. At Rt1_10 =
                ' 0, cos 270° = 0 and sin 270° = −1, giving x values of Px − 42 − … and Px + 72 +
                ' …, at Py − 193.
                If Kazu0 >= 44 And Kazu0 <= 47 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 42 - 57 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 1.6 * ch_Teki1_1_Rt1_3(Kazu0) + 57 + 148 * Math.Cos(((270 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 43 - 23 - 102 + 148 + 148 * Math.Sin(((270 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 42 + 57 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 1.6 * ch_Teki1_1_Rt1_3(Kazu0) + 57 + 148 * Math.Cos(((270 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 43 - 23 - 102 + 148 + 148 * Math.Sin(((270 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI) / 180)
                    End If
                End If

                ' Row 56 on stage 5 sits at Px − 40 and Px + 70, at Py − 120.
                If Kazu0 = 56 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 55
						ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 45
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 55
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 45
                    End If
                End If
            End If


            ' The resets from here on run for every stage and row once the element is inactive,
            ' whether or not a position was set above.
            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ' Both step sizes start at 15, and only Kazu1 0 to 39, the two halves positioned
                ' above, receive them.
                ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 15
                ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 15
            End If

            ' The direction starts at 270°, stored in radians (3π/2 ≈ 4.712), the same unit the
            ' Math.Cos and Math.Sin calls above use.
            If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = (270 * Math.PI) / 180
            ' drt, acnt, bonbon and bonbon_cnt start at zero and stf starts at 1, so none of these
            ' values carries over from the slot's earlier use.
            ch_Teki1_1_BW_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_V2_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_V2_Val0_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_BW_V2_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_V2_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			' The active flag is set last. Once it is 1, further calls for the same Kazu0 and
			' Kazu1 skip the whole body until the flag is cleared back to 0.
			ch_Teki1_1_BW_V2_Val0_0_0_active(Kazu0, Kazu1) = 1

		End If

	End Sub

End Class
