' Advances every active shot in the ch_Jiki1_1_Shot1_1 slot arrays by one step, then tests it
' against the bounds and against each enemy slot. The shot's heading comes from two selectors,
' m_Jiki_No and ch_Jiki1_1_Shot1_1_No, and from the slot index, which splits the shots into groups
' of twenty. Each shot has its own step counter, Drt, which carries curve and aim timing from one
' call to the next, so the method only works when it is called once per tick. Each call moves a
' shot by Dx·cos(Dr) and Dy·sin(Dr). A shot that leaves the bounds is parked and deactivated. A
' shot that overlaps an enemy sets that enemy's BonBon and Stb flags and is usually deactivated.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Runs one tick for every shot slot. The heading it sets (Dr, in radians, since it feeds
	''' Math.Cos and Math.Sin) is applied in the same call, so any change to a branch shows up on
	''' the very next move. A slot whose Active flag is cleared part way through the loop still
	''' finishes that iteration, including the enemy checks.
	''' </summary>
	Private Sub MoveJiki1_1Shot1_1()
		
		Dim a As Integer
		Dim jo As Integer
		
		' Slot index a sets the pattern group: 0–19, 20–39 and so on up to 140–159, with 160
		' through ch_Jiki1_1_Shot1_1_MAX as the last group. If MAX is below 160, that last group
		' is never reached.
		For a = 0 To ch_Jiki1_1_Shot1_1_MAX
			
			' Inactive slots are skipped completely, so their Px, Py, Dr and Drt keep whatever
			' values they last had.
			If ch_Jiki1_1_Shot1_1_Active(a) = 1 Then
				' With m_Jiki_No = 1, speed is forced to 30 on every call, whatever the pattern.
				' When ch_Jiki1_1_Shot1_1_No is outside 1–7, Dr is left unchanged and the shot
				' keeps its previous heading.
				If m_Jiki_No = 1 Then
					
					ch_Jiki1_1_Shot1_1_Dx(a) = 30
					ch_Jiki1_1_Shot1_1_Dy(a) = 30
					
					' Patterns 1–3 give a fixed fan of nine headings, one per group. In degrees
					' these are 270, 264, 276, 258, 282, 250, 290, 240 and 300. For example,
					' 4.712… rad is 270°, so cos ≈ 0 and sin = −1, and each call leaves Px
					' unchanged and takes 30 off Py.
					If ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 3 Then
						If a >= 0 And a <= 19 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
						End If
						If a >= 20 And a <= 39 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.60766922526503
						End If
						If a >= 40 And a <= 59 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.817108735504349
						End If
						If a >= 60 And a <= 79 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.50294947014537
						End If
						If a >= 80 And a <= 99 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.921828490624009
						End If
						If a >= 100 And a <= 119 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.363323129985823
						End If
						If a >= 120 And a <= 139 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 5.061454830783555
						End If
						If a >= 140 And a <= 159 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.1887902047863905
						End If
						' The last group is bounded by MAX rather than a literal, so every slot
						' from 160 up to MAX shares the 300° heading.
						If a >= 160 And a <= ch_Jiki1_1_Shot1_1_MAX Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 5.235987755982989
						End If
					End If
					
					
					' Pattern 4 keeps the first seven fan headings and turns the last two groups
					' into curving shots, driven by their own Drt counters.
					If ch_Jiki1_1_Shot1_1_No = 4 Then
						If a >= 0 And a <= 19 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
						End If
						If a >= 20 And a <= 39 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.60766922526503
						End If
						If a >= 40 And a <= 59 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.817108735504349
						End If
						If a >= 60 And a <= 79 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.50294947014537
						End If
						If a >= 80 And a <= 99 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.921828490624009
						End If
						If a >= 100 And a <= 119 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.363323129985823
						End If
						If a >= 120 And a <= 139 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 5.061454830783555
						End If
						If a >= 140 And a <= 159 Then
							' Curve trace for slots 140–159. On calls 1–4, Dr is held at 130°.
							' Calls 5–14 add 15° each, so after ten steps Dr is 130 + 150 = 280°.
							' Calls 15–300 then add 1° per call, so the shot keeps bending slowly.
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.2689280275926285
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 14 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) + 0.2617993877991494
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 15 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) + 0.017453292519943295
							' The wrap to 0 happens after that call's angle updates, and at Drt =
							' 301 none of the updates apply, so Dr is unchanged on that call. On
							' the next call Drt becomes 1 and Dr snaps back to the starting 130°.
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						' This mirrors the 140–159 curve about 270°. It starts at 50° and
						' subtracts 15° on calls 5–14, reaching 50 − 150 = −100° (the same
						' direction as 260°), then subtracts 1° per call. A negative Dr is fine
						' because only its sine and cosine are used.
						If a >= 160 And a <= ch_Jiki1_1_Shot1_1_MAX Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.8726646259971648
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 14 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) - 0.2617993877991494
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 15 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) - 0.017453292519943295
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
					End If
					
					
					
					' Pattern 5 keeps five fixed headings and adds a second curving pair for slots
					' 100–139, alongside the 140–159/160+ pair from pattern 4.
					If ch_Jiki1_1_Shot1_1_No = 5 Then
						If a >= 0 And a <= 19 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
						End If
						If a >= 20 And a <= 39 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.60766922526503
						End If
						If a >= 40 And a <= 59 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.817108735504349
						End If
						If a >= 60 And a <= 79 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.50294947014537
						End If
						If a >= 80 And a <= 99 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.921828490624009
						End If
						If a >= 100 And a <= 119 Then
							' Slots 100–119 hold 140° for four calls, then add 18° on calls 5–12:
							' 140 + 8 × 18 = 284°. From call 13 they drift by +1° per call.
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.443460952792061
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) + 0.3141592653589793
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) + 0.017453292519943295
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 120 And a <= 139 Then
							' This mirrors slots 100–119. It holds 40°, then subtracts 18° eight
							' times to reach 40 − 144 = −104°, then drifts by −1° per call.
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.6981317007977318
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) - 0.3141592653589793
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) - 0.017453292519943295
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 140 And a <= 159 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.2689280275926285
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 14 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) + 0.2617993877991494
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 15 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) + 0.017453292519943295
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 160 And a <= ch_Jiki1_1_Shot1_1_MAX Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.8726646259971648
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 14 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) - 0.2617993877991494
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 15 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) - 0.017453292519943295
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
					End If
					
					
					
					' Pattern 6 keeps only three fixed headings. Slots 60–99 form one more curving
					' pair, and 100–199 repeat pattern 5's curves.
					If ch_Jiki1_1_Shot1_1_No = 6 Then
						If a >= 0 And a <= 19 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
						End If
						If a >= 20 And a <= 39 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.60766922526503
						End If
						If a >= 40 And a <= 59 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.817108735504349
						End If
						If a >= 60 And a <= 79 Then
							' Slots 60–79 hold 150° for four calls, then add 27° on calls 5–9: 150
							' + 5 × 27 = 285°. From call 10 they drift by +1° per call.
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.6179938779914944
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 9 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) + 0.47123889803846897
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 10 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) + 0.017453292519943295
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 80 And a <= 99 Then
							' This mirrors slots 60–79: 30° − 5 × 27° = −105°, then −1° per call.
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.5235987755982988
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 9 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) - 0.47123889803846897
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 10 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) - 0.017453292519943295
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 100 And a <= 119 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.443460952792061
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) + 0.3141592653589793
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) + 0.017453292519943295
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 120 And a <= 139 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.6981317007977318
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) - 0.3141592653589793
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) - 0.017453292519943295
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 140 And a <= 159 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.2689280275926285
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 14 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) + 0.2617993877991494
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 15 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) + 0.017453292519943295
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 160 And a <= ch_Jiki1_1_Shot1_1_MAX Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.8726646259971648
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 14 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) - 0.2617993877991494
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 15 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) - 0.017453292519943295
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
					End If
					
					
					' Pattern 7 leaves only slots 0–19 straight at 270°. Every other group curves,
					' and slots 20–59 form the sharpest pair.
					If ch_Jiki1_1_Shot1_1_No = 7 Then
						If a >= 0 And a <= 19 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
						End If
						If a >= 20 And a <= 39 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							' Slots 20–39 hold 165° for only three calls, then add 42° on calls
							' 4–6: 165 + 3 × 42 = 291°. From call 7 they drift by +1° per call.
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 3 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.8797932657906435
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 4 And ch_Jiki1_1_Shot1_1_Drt(a) <= 6 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) + 0.7330382858376184
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 7 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) + 0.017453292519943295
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 40 And a <= 59 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							' This mirrors slots 20–39: 15° − 3 × 42° = −111°, then −1° per call
							' through Drt 300.
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 3 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.2617993877991494
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 4 And ch_Jiki1_1_Shot1_1_Drt(a) <= 6 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) - 0.7330382858376184
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 7 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) - 0.017453292519943295
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						
						If a >= 60 And a <= 79 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.6179938779914944
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 9 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) + 0.47123889803846897
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 10 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) + 0.017453292519943295
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 80 And a <= 99 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.5235987755982988
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 9 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) - 0.47123889803846897
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 10 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) - 0.017453292519943295
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 100 And a <= 119 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.443460952792061
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) + 0.3141592653589793
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) + 0.017453292519943295
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 120 And a <= 139 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.6981317007977318
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) - 0.3141592653589793
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) - 0.017453292519943295
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 140 And a <= 159 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.2689280275926285
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 14 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) + 0.2617993877991494
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 15 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) + 0.017453292519943295
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 160 And a <= ch_Jiki1_1_Shot1_1_MAX Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.8726646259971648
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 14 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) - 0.2617993877991494
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 15 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = ch_Jiki1_1_Shot1_1_Dr(a) - 0.017453292519943295
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
					End If
					
					
					
				End If
				
				
				' With m_Jiki_No = 2, each curving shot holds a launch angle for a few calls and
				' then, on one chosen call, turns toward the fixed point (WG + 270, −50) and flies
				' straight. Dx and Dy are set to 30 only inside the pattern 1–7 branches, so any
				' other pattern moves the shot with its old speed and heading.
				If m_Jiki_No = 2 Then
					If ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 3 Then
						ch_Jiki1_1_Shot1_1_Dx(a) = 30
						ch_Jiki1_1_Shot1_1_Dy(a) = 30
						If a >= 0 And a <= 19 Then
							' Slots 0–19 hold 270° for calls 1–4 and aim on call 5. Dr is written
							' only on those calls, so from call 6 onward the aimed heading stays
							' fixed until Drt passes 300.
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
							' Atan2 takes the y difference first, then the x difference. For
							' example, a shot at Px = WG + 170, Py = 50 gives Atan2(−100, 100) =
							' −45°, so each call adds about 21.2 to Px and subtracts about 21.2
							' from Py. A shot directly below the point, at Px = WG + 270, gives
							' −90° and rises straight.
							If ch_Jiki1_1_Shot1_1_Drt(a) = 5 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							' Once the counter wraps, the shot goes back to its launch angle for
							' the hold period and then aims again. So a long-lived shot re-targets
							' every 301 calls.
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						' Groups 20–159 and 160+ hold their fan angle for five calls and aim on
						' call 6, one call later than slots 0–19.
						If a >= 20 And a <= 39 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 5 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.60766922526503
							If ch_Jiki1_1_Shot1_1_Drt(a) = 6 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 40 And a <= 59 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 5 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.817108735504349
							If ch_Jiki1_1_Shot1_1_Drt(a) = 6 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 60 And a <= 79 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 5 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.50294947014537
							If ch_Jiki1_1_Shot1_1_Drt(a) = 6 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 80 And a <= 99 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 5 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.921828490624009
							If ch_Jiki1_1_Shot1_1_Drt(a) = 6 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 100 And a <= 119 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 5 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.363323129985823
							If ch_Jiki1_1_Shot1_1_Drt(a) = 6 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 120 And a <= 139 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 5 Then ch_Jiki1_1_Shot1_1_Dr(a) = 5.061454830783555
							If ch_Jiki1_1_Shot1_1_Drt(a) = 6 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 140 And a <= 159 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 5 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.1887902047863905
							If ch_Jiki1_1_Shot1_1_Drt(a) = 6 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 160 And a <= ch_Jiki1_1_Shot1_1_MAX Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 5 Then ch_Jiki1_1_Shot1_1_Dr(a) = 5.235987755982989
							If ch_Jiki1_1_Shot1_1_Drt(a) = 6 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
					End If
					' Pattern 4 here keeps seven fixed fan headings. Only slots 140–159 (130°) and
					' 160+ (50°) hold for four calls and then aim on call 5.
					If ch_Jiki1_1_Shot1_1_No = 4 Then
						ch_Jiki1_1_Shot1_1_Dx(a) = 30
						ch_Jiki1_1_Shot1_1_Dy(a) = 30
						If a >= 0 And a <= 19 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
						End If
						If a >= 20 And a <= 39 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.60766922526503
						End If
						If a >= 40 And a <= 59 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.817108735504349
						End If
						If a >= 60 And a <= 79 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.50294947014537
						End If
						If a >= 80 And a <= 99 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.921828490624009
						End If
						If a >= 100 And a <= 119 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.363323129985823
						End If
						If a >= 120 And a <= 139 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 5.061454830783555
						End If
						If a >= 140 And a <= 159 Then
							' The aim is computed from the shot's position after four moves at
							' 130°, so each slot's final heading depends on where it launched.
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.2689280275926285
							If ch_Jiki1_1_Shot1_1_Drt(a) = 5 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 160 And a <= ch_Jiki1_1_Shot1_1_MAX Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.8726646259971648
							If ch_Jiki1_1_Shot1_1_Drt(a) = 5 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
					End If
					
					
					' Pattern 5 adds an aiming pair at 130°/50° for slots 100–139, with a
					' four-call hold. It also lengthens the last two groups to 120°/60° with an
					' eight-call hold, aiming on call 9.
					If ch_Jiki1_1_Shot1_1_No = 5 Then
						ch_Jiki1_1_Shot1_1_Dx(a) = 30
						ch_Jiki1_1_Shot1_1_Dy(a) = 30
						
						If a >= 0 And a <= 19 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
						End If
						If a >= 20 And a <= 39 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.60766922526503
						End If
						If a >= 40 And a <= 59 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.817108735504349
						End If
						If a >= 60 And a <= 79 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.50294947014537
						End If
						If a >= 80 And a <= 99 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.921828490624009
						End If
						If a >= 100 And a <= 119 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.2689280275926285
							If ch_Jiki1_1_Shot1_1_Drt(a) = 5 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 120 And a <= 139 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.8726646259971648
							If ch_Jiki1_1_Shot1_1_Drt(a) = 5 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 140 And a <= 159 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 8 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.0943951023931953
							' An eight-call hold at speed 30 moves the shot 240 units along its
							' launch angle before it aims.
							If ch_Jiki1_1_Shot1_1_Drt(a) = 9 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 160 And a <= ch_Jiki1_1_Shot1_1_MAX Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 8 Then ch_Jiki1_1_Shot1_1_Dr(a) = 1.0471975511965976
							If ch_Jiki1_1_Shot1_1_Drt(a) = 9 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
					End If
					
					
					' Pattern 6 has three fixed groups. Slots 60–199 come in pairs that hold
					' 140°/40°, 130°/50° and 120°/60° for eight calls each and then aim on call 9.
					If ch_Jiki1_1_Shot1_1_No = 6 Then
						ch_Jiki1_1_Shot1_1_Dx(a) = 30
						ch_Jiki1_1_Shot1_1_Dy(a) = 30
						
						If a >= 0 And a <= 19 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
						End If
						If a >= 20 And a <= 39 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.60766922526503
						End If
						If a >= 40 And a <= 59 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.817108735504349
						End If
						If a >= 60 And a <= 79 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 8 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.443460952792061
							If ch_Jiki1_1_Shot1_1_Drt(a) = 9 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 80 And a <= 99 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 8 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.6981317007977318
							If ch_Jiki1_1_Shot1_1_Drt(a) = 9 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 100 And a <= 119 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 8 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.2689280275926285
							If ch_Jiki1_1_Shot1_1_Drt(a) = 9 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 120 And a <= 139 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 8 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.8726646259971648
							If ch_Jiki1_1_Shot1_1_Drt(a) = 9 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 140 And a <= 159 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 8 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.0943951023931953
							If ch_Jiki1_1_Shot1_1_Drt(a) = 9 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 160 And a <= ch_Jiki1_1_Shot1_1_MAX Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 8 Then ch_Jiki1_1_Shot1_1_Dr(a) = 1.0471975511965976
							If ch_Jiki1_1_Shot1_1_Drt(a) = 9 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
					End If
					
					
					' Pattern 7 keeps only slots 0–19 fixed at 270°. The other groups hold
					' mirrored launch pairs of 150°/30°, 140°/40°, 130°/50° and 120°/60° for eight
					' calls, then aim on call 9.
					If ch_Jiki1_1_Shot1_1_No = 7 Then
						ch_Jiki1_1_Shot1_1_Dx(a) = 30
						ch_Jiki1_1_Shot1_1_Dy(a) = 30
						
						If a >= 0 And a <= 19 Then
							ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
						End If
						If a >= 20 And a <= 39 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 8 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.6179938779914944
							If ch_Jiki1_1_Shot1_1_Drt(a) = 9 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 40 And a <= 59 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 8 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.5235987755982988
							If ch_Jiki1_1_Shot1_1_Drt(a) = 9 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 60 And a <= 79 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 8 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.443460952792061
							If ch_Jiki1_1_Shot1_1_Drt(a) = 9 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 80 And a <= 99 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 8 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.6981317007977318
							If ch_Jiki1_1_Shot1_1_Drt(a) = 9 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 100 And a <= 119 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 8 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.2689280275926285
							If ch_Jiki1_1_Shot1_1_Drt(a) = 9 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 120 And a <= 139 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 8 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.8726646259971648
							If ch_Jiki1_1_Shot1_1_Drt(a) = 9 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 140 And a <= 159 Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 8 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.0943951023931953
							If ch_Jiki1_1_Shot1_1_Drt(a) = 9 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
						If a >= 160 And a <= ch_Jiki1_1_Shot1_1_MAX Then
							ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 8 Then ch_Jiki1_1_Shot1_1_Dr(a) = 1.0471975511965976
							If ch_Jiki1_1_Shot1_1_Drt(a) = 9 Then ch_Jiki1_1_Shot1_1_Dr(a) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(a), WG + 270 - ch_Jiki1_1_Shot1_1_Px(a))
							If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
						End If
					End If
					
				End If
				
				
				' This step runs for both m_Jiki_No branches and for any other value. For example,
				' Dr = 240° with Dx = Dy = 30 gives cos = −0.5 and sin ≈ −0.866, so Px drops by 15
				' and Py drops by about 25.98.
				ch_Jiki1_1_Shot1_1_Px(a) = ch_Jiki1_1_Shot1_1_Px(a) + ch_Jiki1_1_Shot1_1_Dx(a) * System.Math.Cos(ch_Jiki1_1_Shot1_1_Dr(a))
				ch_Jiki1_1_Shot1_1_Py(a) = ch_Jiki1_1_Shot1_1_Py(a) + ch_Jiki1_1_Shot1_1_Dy(a) * System.Math.Sin(ch_Jiki1_1_Shot1_1_Dr(a))
				
				
				' The horizontal limits are measured from WG: the shot must stay strictly between
				' WG − 300 and WG + B270 + 300. The vertical limits are −100 and B480 + 300.
				' Reaching any limit exactly counts as out of bounds.
				If ch_Jiki1_1_Shot1_1_Px(a) <= -300 + WG Or ch_Jiki1_1_Shot1_1_Px(a) >= B270 + 300 + WG Or ch_Jiki1_1_Shot1_1_Py(a) <= -100 Or ch_Jiki1_1_Shot1_1_Py(a) >= B480 + 300 Then
					' The parked position is far outside every limit. The enemy loop below still
					' runs for this slot on this call, using the parked coordinates.
					ch_Jiki1_1_Shot1_1_Px(a) = -5550
					ch_Jiki1_1_Shot1_1_Py(a) = -5550
					ch_Jiki1_1_Shot1_1_Active(a) = 0
				End If
				
				
				' The loop does not stop at the first hit. One shot can flag several overlapping
				' enemies in the same call, and each check reads the shot's position after this
				' call's move.
				For jo = 0 To ch_Teki1_1_MAX
					If jo >= 0 And jo <= 54 Then
						' The overlap test treats the shot as a 30 × 30 box at (Px, Py) and the
						' enemy as 30 wide by 60 tall. All comparisons are inclusive, so boxes
						' that only touch at an edge count as a hit. For slots 0–54, the enemy's
						' Py must be at least 190.
						If ch_Teki1_1_Py(jo) >= 190 And ch_Jiki1_1_Shot1_1_Px(a) + 30 >= ch_Teki1_1_Px(jo) And ch_Jiki1_1_Shot1_1_Px(a) <= ch_Teki1_1_Px(jo) + 30 And ch_Jiki1_1_Shot1_1_Py(a) + 30 >= ch_Teki1_1_Py(jo) And ch_Jiki1_1_Shot1_1_Py(a) <= ch_Teki1_1_Py(jo) + 60 Then
							' BonBon for enemy slots 0–57 is set only while m_Laser_On is 0. The
							' shot is deactivated and Stb is set either way.
							If m_Laser_On = 0 Then ch_Teki1_1_BonBon(jo) = 1
							ch_Jiki1_1_Shot1_1_Active(a) = 0
							ch_Jiki1_1_Shot1_1_Stb(a, jo) = 1
						End If
					End If
					' Slot 55 only counts as hit once its Py reaches 360. While its Py is above
					' 190 but below 360, neither this block nor the last block matches, so an
					' overlapping shot passes through without any effect.
					If jo = 55 Then
						If ch_Teki1_1_Py(jo) >= 360 And ch_Jiki1_1_Shot1_1_Px(a) + 30 >= ch_Teki1_1_Px(jo) And ch_Jiki1_1_Shot1_1_Px(a) <= ch_Teki1_1_Px(jo) + 30 And ch_Jiki1_1_Shot1_1_Py(a) + 30 >= ch_Teki1_1_Py(jo) And ch_Jiki1_1_Shot1_1_Py(a) <= ch_Teki1_1_Py(jo) + 60 Then
							If m_Laser_On = 0 Then ch_Teki1_1_BonBon(jo) = 1
							ch_Jiki1_1_Shot1_1_Active(a) = 0
							ch_Jiki1_1_Shot1_1_Stb(a, jo) = 1
						End If
					End If
					' Slots 56 and 57 use a threshold of 580. Between 190 and 579 they are ignored
					' in the same way as slot 55.
					If jo = 56 Or jo = 57 Then
						If ch_Teki1_1_Py(jo) >= 580 And ch_Jiki1_1_Shot1_1_Px(a) + 30 >= ch_Teki1_1_Px(jo) And ch_Jiki1_1_Shot1_1_Px(a) <= ch_Teki1_1_Px(jo) + 30 And ch_Jiki1_1_Shot1_1_Py(a) + 30 >= ch_Teki1_1_Py(jo) And ch_Jiki1_1_Shot1_1_Py(a) <= ch_Teki1_1_Py(jo) + 60 Then
							If m_Laser_On = 0 Then ch_Teki1_1_BonBon(jo) = 1
							ch_Jiki1_1_Shot1_1_Active(a) = 0
							ch_Jiki1_1_Shot1_1_Stb(a, jo) = 1
						End If
					End If
					' For enemy slots 58–424, BonBon is set without checking m_Laser_On. Any enemy
					' slot above 424, if ch_Teki1_1_MAX is larger, matches no block at all.
					If jo >= 58 And jo <= 424 Then
						If ch_Teki1_1_Py(jo) >= 190 And ch_Jiki1_1_Shot1_1_Px(a) + 30 >= ch_Teki1_1_Px(jo) And ch_Jiki1_1_Shot1_1_Px(a) <= ch_Teki1_1_Px(jo) + 30 And ch_Jiki1_1_Shot1_1_Py(a) + 30 >= ch_Teki1_1_Py(jo) And ch_Jiki1_1_Shot1_1_Py(a) <= ch_Teki1_1_Py(jo) + 60 Then
							ch_Teki1_1_BonBon(jo) = 1
							ch_Jiki1_1_Shot1_1_Active(a) = 0
							ch_Jiki1_1_Shot1_1_Stb(a, jo) = 1
						End If
					End If
					If jo >= 0 And jo <= 424 Then
						' When the enemy's Py is at or below 190, an overlap only records Stb, and
						' the shot stays active and keeps flying. At exactly 190, both this block
						' and the threshold blocks for slots 0–54 and 58–424 match, so the shot is
						' also deactivated.
						If ch_Teki1_1_Py(jo) <= 190 And ch_Jiki1_1_Shot1_1_Px(a) + 30 >= ch_Teki1_1_Px(jo) And ch_Jiki1_1_Shot1_1_Px(a) <= ch_Teki1_1_Px(jo) + 30 And ch_Jiki1_1_Shot1_1_Py(a) + 30 >= ch_Teki1_1_Py(jo) And ch_Jiki1_1_Shot1_1_Py(a) <= ch_Teki1_1_Py(jo) + 60 Then
							' Stb is indexed by shot and enemy, and this method only ever sets it
							' to 1. Nothing here clears it, so it stays set for later calls.
							ch_Jiki1_1_Shot1_1_Stb(a, jo) = 1
						End If
					End If
				Next 
			End If
			
		Next 
		
	End Sub
End Class
