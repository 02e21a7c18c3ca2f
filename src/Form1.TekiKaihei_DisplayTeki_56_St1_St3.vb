' Per-slot frame routines for a Windows Forms game: motion patterns driven by step counters, a
' destruction countdown that scores a kill, and drawing of three boss variants. Every routine
' works on shared arrays indexed by the enemy slot ti1_1. Each motion routine advances its counter
' only while the enemy's Py lies in a vertical window, so outside it the pattern freezes
' mid-cycle. Each motion routine also moves one or more accumulators in fixed 10-step ramps and
' returns each to its starting value before the counter resets, so repeated calls form a repeating
' wiggle. The drawing routines compose onto a caller-supplied bitmap, drawing strips sized by
' BkfCnt1_1 before the body image so the body is drawn over them.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Nested out-and-back pattern with two accumulators. While Py is between 60 and 860, the
	''' counter Rt1_1 advances once per call. Steps 1-10 raise Rt1_2 by 1 each, 21-30 raise Rt1_3,
	''' 41-50 lower Rt1_3 and 61-70 lower Rt1_2; the gap steps change nothing. For example, Rt1_2
	''' goes from 0 to 10 by step 10, holds, and is back at 0 by step 70.
	''' </summary>
	Private Sub Teki1_1_Kaihei2_3(ByVal ti1_1 As Integer)
		
		'返弾（9-20)
		If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 860 Then
			'開始
			ch_Teki1_1_Rt1_1(ti1_1) = ch_Teki1_1_Rt1_1(ti1_1) + 1
			
			'移動方向分岐
			If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
				' The ranges are disjoint and are tested after the increment, so at most one
				' accumulator moves per call. A counter that starts at 0 enters the first ramp on
				' the very first call.
				ch_Teki1_1_Rt1_2(ti1_1) = ch_Teki1_1_Rt1_2(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
				ch_Teki1_1_Rt1_3(ti1_1) = ch_Teki1_1_Rt1_3(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
				ch_Teki1_1_Rt1_3(ti1_1) = ch_Teki1_1_Rt1_3(ti1_1) - 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
				ch_Teki1_1_Rt1_2(ti1_1) = ch_Teki1_1_Rt1_2(ti1_1) - 1
			End If
			
			'終了
			If ch_Teki1_1_Rt1_1(ti1_1) >= 81 Then
				' Resetting to 0 rather than 1 means the next call increments to 1 and restarts
				' the first ramp, giving an 81-call period in which step 81 itself changes
				' nothing.
				ch_Teki1_1_Rt1_1(ti1_1) = 0
				
				'終了時修正
			End If
		End If
	End Sub
	
	''' <summary>
	''' Same scheme with three accumulators: Rt1_2, Rt1_3 and Rt1_4 each rise by 10 in turn, then
	''' fall in reverse order, so the last one raised is the first lowered. Each ramp fills the
	''' first 10 steps of a 20-step slot, and six slots put the reset at 6 × 20 + 1 = 121.
	''' </summary>
	Private Sub Teki1_1_Kaihei2_4(ByVal ti1_1 As Integer)
		
		'返弾（19-40)
		If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 860 Then
			'開始
			ch_Teki1_1_Rt1_1(ti1_1) = ch_Teki1_1_Rt1_1(ti1_1) + 1
			
			'移動方向分岐
			If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
				ch_Teki1_1_Rt1_2(ti1_1) = ch_Teki1_1_Rt1_2(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
				ch_Teki1_1_Rt1_3(ti1_1) = ch_Teki1_1_Rt1_3(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
				ch_Teki1_1_Rt1_4(ti1_1) = ch_Teki1_1_Rt1_4(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
				ch_Teki1_1_Rt1_4(ti1_1) = ch_Teki1_1_Rt1_4(ti1_1) - 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then
				ch_Teki1_1_Rt1_3(ti1_1) = ch_Teki1_1_Rt1_3(ti1_1) - 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then
				ch_Teki1_1_Rt1_2(ti1_1) = ch_Teki1_1_Rt1_2(ti1_1) - 1
			End If
			
			'終了
			If ch_Teki1_1_Rt1_1(ti1_1) >= 121 Then
				ch_Teki1_1_Rt1_1(ti1_1) = 0
				
				'終了時修正
			End If
		End If
	End Sub
	
	''' <summary>
	''' Four-level version: Rt1_2 to Rt1_5 rise in order over steps 1-70 and fall in reverse over
	''' 81-150, each by exactly 10. Eight ramps of 20 steps put the reset at 8 × 20 + 1 = 161.
	''' </summary>
	Private Sub Teki1_1_Kaihei2_5(ByVal ti1_1 As Integer)
		
		'返弾（41-60)
		If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 860 Then
			'開始
			ch_Teki1_1_Rt1_1(ti1_1) = ch_Teki1_1_Rt1_1(ti1_1) + 1
			
			'移動方向分岐
			If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
				ch_Teki1_1_Rt1_2(ti1_1) = ch_Teki1_1_Rt1_2(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
				ch_Teki1_1_Rt1_3(ti1_1) = ch_Teki1_1_Rt1_3(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
				ch_Teki1_1_Rt1_4(ti1_1) = ch_Teki1_1_Rt1_4(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
				ch_Teki1_1_Rt1_5(ti1_1) = ch_Teki1_1_Rt1_5(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then
				ch_Teki1_1_Rt1_5(ti1_1) = ch_Teki1_1_Rt1_5(ti1_1) - 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then
				ch_Teki1_1_Rt1_4(ti1_1) = ch_Teki1_1_Rt1_4(ti1_1) - 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 121 And ch_Teki1_1_Rt1_1(ti1_1) <= 130 Then
				ch_Teki1_1_Rt1_3(ti1_1) = ch_Teki1_1_Rt1_3(ti1_1) - 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 141 And ch_Teki1_1_Rt1_1(ti1_1) <= 150 Then
				ch_Teki1_1_Rt1_2(ti1_1) = ch_Teki1_1_Rt1_2(ti1_1) - 1
			End If
			
			'終了
			If ch_Teki1_1_Rt1_1(ti1_1) >= 161 Then
				ch_Teki1_1_Rt1_1(ti1_1) = 0
				
				'終了時修正
			End If
		End If
	End Sub
	
	''' <summary>
	''' Five-level version covering Rt1_2 to Rt1_6, with ten ramps putting the reset at 10 × 20 + 1
	''' = 201. Every accumulator raised is lowered by the same amount inside the cycle, which keeps
	''' repeated cycles from drifting.
	''' </summary>
	Private Sub Teki1_1_Kaihei2_6(ByVal ti1_1 As Integer)
		
		'返弾（61-)
		If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 860 Then
			'開始
			ch_Teki1_1_Rt1_1(ti1_1) = ch_Teki1_1_Rt1_1(ti1_1) + 1
			
			'移動方向分岐
			If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
				ch_Teki1_1_Rt1_2(ti1_1) = ch_Teki1_1_Rt1_2(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
				ch_Teki1_1_Rt1_3(ti1_1) = ch_Teki1_1_Rt1_3(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
				ch_Teki1_1_Rt1_4(ti1_1) = ch_Teki1_1_Rt1_4(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
				ch_Teki1_1_Rt1_5(ti1_1) = ch_Teki1_1_Rt1_5(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then
				ch_Teki1_1_Rt1_6(ti1_1) = ch_Teki1_1_Rt1_6(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then
				ch_Teki1_1_Rt1_6(ti1_1) = ch_Teki1_1_Rt1_6(ti1_1) - 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 121 And ch_Teki1_1_Rt1_1(ti1_1) <= 130 Then
				ch_Teki1_1_Rt1_5(ti1_1) = ch_Teki1_1_Rt1_5(ti1_1) - 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 141 And ch_Teki1_1_Rt1_1(ti1_1) <= 150 Then
				ch_Teki1_1_Rt1_4(ti1_1) = ch_Teki1_1_Rt1_4(ti1_1) - 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 161 And ch_Teki1_1_Rt1_1(ti1_1) <= 170 Then
				ch_Teki1_1_Rt1_3(ti1_1) = ch_Teki1_1_Rt1_3(ti1_1) - 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 181 And ch_Teki1_1_Rt1_1(ti1_1) <= 190 Then
				ch_Teki1_1_Rt1_2(ti1_1) = ch_Teki1_1_Rt1_2(ti1_1) - 1
			End If
			
			'終了
			If ch_Teki1_1_Rt1_1(ti1_1) >= 201 Then
				ch_Teki1_1_Rt1_1(ti1_1) = 0
				
				'終了時修正
			End If
		End If
	End Sub
	
	''' <summary>
	''' Single-accumulator zigzag with a wider window (Py 40 to 860). Rt1_10 moves 2 per step with
	''' no idle gaps, tracing 0, +20 at step 10, 0 at step 20, -20 at step 30 and 0 at step 40. Step
	''' 41 changes nothing and resets Rt1_9, so the period is 41 calls.
	''' </summary>
	Private Sub Teki1_1_Kaihei9_10(ByVal ti1_1 As Integer)
		
		'返弾（0,1-40)
		If ch_Teki1_1_Py(ti1_1) >= 40 And ch_Teki1_1_Py(ti1_1) <= 860 Then
			'開始
			ch_Teki1_1_Rt1_9(ti1_1) = ch_Teki1_1_Rt1_9(ti1_1) + 1
			
			'移動方向分岐
			If ch_Teki1_1_Rt1_9(ti1_1) >= 1 And ch_Teki1_1_Rt1_9(ti1_1) <= 10 Then
				ch_Teki1_1_Rt1_10(ti1_1) = ch_Teki1_1_Rt1_10(ti1_1) + 2
			End If
			
			If ch_Teki1_1_Rt1_9(ti1_1) >= 11 And ch_Teki1_1_Rt1_9(ti1_1) <= 20 Then
				ch_Teki1_1_Rt1_10(ti1_1) = ch_Teki1_1_Rt1_10(ti1_1) - 2
			End If
			
			If ch_Teki1_1_Rt1_9(ti1_1) >= 21 And ch_Teki1_1_Rt1_9(ti1_1) <= 30 Then
				ch_Teki1_1_Rt1_10(ti1_1) = ch_Teki1_1_Rt1_10(ti1_1) - 2
			End If
			
			If ch_Teki1_1_Rt1_9(ti1_1) >= 31 And ch_Teki1_1_Rt1_9(ti1_1) <= 40 Then
				ch_Teki1_1_Rt1_10(ti1_1) = ch_Teki1_1_Rt1_10(ti1_1) + 2
			End If
			
			'終了
			If ch_Teki1_1_Rt1_9(ti1_1) >= 41 Then
				ch_Teki1_1_Rt1_9(ti1_1) = 0
				
				'終了時修正
			End If
		End If
	End Sub
	
	''' <summary>
	''' Seven-level version: Rt1_2 through Rt1_8 rise in order over steps 1-130 and fall in reverse
	''' over 141-270. Fourteen ramps put the reset at 14 × 20 + 1 = 281.
	''' </summary>
	Private Sub Teki1_1_Kaihei2_8(ByVal ti1_1 As Integer)
		
		'返弾（61-)
		If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 860 Then
			'開始
			ch_Teki1_1_Rt1_1(ti1_1) = ch_Teki1_1_Rt1_1(ti1_1) + 1
			
			'移動方向分岐
			If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
				ch_Teki1_1_Rt1_2(ti1_1) = ch_Teki1_1_Rt1_2(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
				ch_Teki1_1_Rt1_3(ti1_1) = ch_Teki1_1_Rt1_3(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
				ch_Teki1_1_Rt1_4(ti1_1) = ch_Teki1_1_Rt1_4(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
				ch_Teki1_1_Rt1_5(ti1_1) = ch_Teki1_1_Rt1_5(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then
				ch_Teki1_1_Rt1_6(ti1_1) = ch_Teki1_1_Rt1_6(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then
				ch_Teki1_1_Rt1_7(ti1_1) = ch_Teki1_1_Rt1_7(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 121 And ch_Teki1_1_Rt1_1(ti1_1) <= 130 Then
				ch_Teki1_1_Rt1_8(ti1_1) = ch_Teki1_1_Rt1_8(ti1_1) + 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 141 And ch_Teki1_1_Rt1_1(ti1_1) <= 150 Then
				ch_Teki1_1_Rt1_8(ti1_1) = ch_Teki1_1_Rt1_8(ti1_1) - 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 161 And ch_Teki1_1_Rt1_1(ti1_1) <= 170 Then
				ch_Teki1_1_Rt1_7(ti1_1) = ch_Teki1_1_Rt1_7(ti1_1) - 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 181 And ch_Teki1_1_Rt1_1(ti1_1) <= 190 Then
				ch_Teki1_1_Rt1_6(ti1_1) = ch_Teki1_1_Rt1_6(ti1_1) - 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 201 And ch_Teki1_1_Rt1_1(ti1_1) <= 210 Then
				ch_Teki1_1_Rt1_5(ti1_1) = ch_Teki1_1_Rt1_5(ti1_1) - 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 221 And ch_Teki1_1_Rt1_1(ti1_1) <= 230 Then
				ch_Teki1_1_Rt1_4(ti1_1) = ch_Teki1_1_Rt1_4(ti1_1) - 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 241 And ch_Teki1_1_Rt1_1(ti1_1) <= 250 Then
				ch_Teki1_1_Rt1_3(ti1_1) = ch_Teki1_1_Rt1_3(ti1_1) - 1
			End If
			
			If ch_Teki1_1_Rt1_1(ti1_1) >= 261 And ch_Teki1_1_Rt1_1(ti1_1) <= 270 Then
				ch_Teki1_1_Rt1_2(ti1_1) = ch_Teki1_1_Rt1_2(ti1_1) - 1
			End If
			
			'終了
			If ch_Teki1_1_Rt1_1(ti1_1) >= 281 Then
				ch_Teki1_1_Rt1_1(ti1_1) = 0
				
				'終了時修正
			End If
		End If
	End Sub
	
	''' <summary>
	''' Swing for Rot1_2, active while Py is from 60 up to B480 + 60. Rot1_2 moves 1 per step: 0 to
	''' 90 at step 90, back to 0 at 180, down to -90 at 270 and back to 0 at 360. Step 361 changes
	''' nothing and resets Rot1_1, so one full swing takes 361 calls.
	''' </summary>
	Private Sub Tama1_1_KakuDo2(ByVal ti1_1 As Integer)

        '弾斜角移動（0-472)
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= B480 + 60 Then
            '開始
            ch_Teki1_1_Rot1_1(ti1_1) = ch_Teki1_1_Rot1_1(ti1_1) + 1

            '移動方向分岐
            If ch_Teki1_1_Rot1_1(ti1_1) >= 1 And ch_Teki1_1_Rot1_1(ti1_1) <= 90 Then
                ch_Teki1_1_Rot1_2(ti1_1) = ch_Teki1_1_Rot1_2(ti1_1) + 1
            End If

            If ch_Teki1_1_Rot1_1(ti1_1) >= 91 And ch_Teki1_1_Rot1_1(ti1_1) <= 180 Then
                ch_Teki1_1_Rot1_2(ti1_1) = ch_Teki1_1_Rot1_2(ti1_1) - 1
            End If

            If ch_Teki1_1_Rot1_1(ti1_1) >= 181 And ch_Teki1_1_Rot1_1(ti1_1) <= 270 Then
                ch_Teki1_1_Rot1_2(ti1_1) = ch_Teki1_1_Rot1_2(ti1_1) - 1
            End If

            If ch_Teki1_1_Rot1_1(ti1_1) >= 271 And ch_Teki1_1_Rot1_1(ti1_1) <= 360 Then
                ch_Teki1_1_Rot1_2(ti1_1) = ch_Teki1_1_Rot1_2(ti1_1) + 1
            End If

            '終了
            If ch_Teki1_1_Rot1_1(ti1_1) >= 361 Then
                ch_Teki1_1_Rot1_1(ti1_1) = 0

                '終了時修正
            End If
        End If
    End Sub
	
	''' <summary>
	''' Rot1_3 rises by 1 per call inside the same window as Tama1_1_KakuDo2 and wraps from 360 to
	''' 0. A value starting in 0-359 therefore stays in 0-359 after each call, like a degree angle.
	''' </summary>
	Private Sub Enkei1_1_KakuDo2(ByVal ti1_1 As Integer)

        '弾斜角移動（0-472)
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= B480 + 60 Then
            '開始
            ch_Teki1_1_Rot1_3(ti1_1) = ch_Teki1_1_Rot1_3(ti1_1) + 1

            '終了
            If ch_Teki1_1_Rot1_3(ti1_1) >= 360 Then
                ch_Teki1_1_Rot1_3(ti1_1) = 0

                '終了時修正
            End If
        End If
    End Sub
	
	''' <summary>
	''' Destruction countdown for slot ti1_1. Each call holds the enemy still and raises BonBon_Cnt;
	''' the call that brings the count to 22 or more retires the slot and awards score. Starting
	''' from 0, the 22nd call triggers it.
	''' </summary>
	Private Sub Ptn_ch_Teki1_1_BonBon_Cnt(ByVal ti1_1 As Integer)
		' Zeroing Dx and Dy on every call, not just the last one, keeps the enemy from moving
		' during the whole countdown.
		ch_Teki1_1_Dx(ti1_1) = 0
		ch_Teki1_1_Dy(ti1_1) = 0
		
        'Ｂ表示用カウント
        ch_Teki1_1_BonBon_Cnt(ti1_1) = ch_Teki1_1_BonBon_Cnt(ti1_1) + 1

        If ch_Teki1_1_BonBon_Cnt(ti1_1) >= 22 Then
            '消滅

            '位置設定
            ch_Teki1_1_Px(ti1_1) = 3550
            ' The slot is parked at x 3550. The / operator divides as Double, and CInt rounds to
            ' the nearest integer with halves going to even; for example, B270 = 271 and WG = 0
            ' give 120.5, stored as 120.
            ch_Teki1_1_Py(ti1_1) = CInt((B270 - 30) / 2 + WG)
            ' Mrt1_1 and Mr1_1 are cleared only for m_Back_No 1-7 and slots 0-9. Mr1_1 is the
            ' angle added to the strip rotations in DisplayTeki_56_St3, so a cleared slot later
            ' draws with no extra swing.
            If m_Back_No >= 1 And m_Back_No <= 7 Then
                If ti1_1 >= 0 And ti1_1 <= 9 Then
                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                    ch_Teki1_1_Mr1_1(ti1_1) = 0
                End If
            End If

            ' Storing 23 leaves the count above the 22 threshold, and clearing BonBon and Active
            ' marks the slot as no longer alive. This routine tests only the count, so a later
            ' call on the same slot would pass the test again.
            ch_Teki1_1_BonBon_Cnt(ti1_1) = 23
            ch_Teki1_1_BonBon(ti1_1) = 0
            ch_Teki1_1_Active(ti1_1) = 0
			
			If m_Jiki_No = 1 Then
                ' Score is (32 + 2 × (2 + ti1_1)) × m_Jiki_No × m_Back_No, credited only to the
                ' counter matching m_Jiki_No. For example, slot 3 with m_Jiki_No 2 and m_Back_No 4
                ' gives 42 × 2 × 4 = 336 added to m_Score_p2. Any m_Jiki_No outside 1-3 awards
                ' nothing, but m_Gekituisuu is still incremented.
                m_Score_p1 = m_Score_p1 + (32 + 2 * (2 + ti1_1)) * m_Jiki_No * m_Back_No
            End If
			
			If m_Jiki_No = 2 Then
                m_Score_p2 = m_Score_p2 + (32 + 2 * (2 + ti1_1)) * m_Jiki_No * m_Back_No
            End If
			
			If m_Jiki_No = 3 Then
                m_Score_p3 = m_Score_p3 + (32 + 2 * (2 + ti1_1)) * m_Jiki_No * m_Back_No
            End If
			
			m_Gekituisuu = m_Gekituisuu + 1
        End If
    End Sub
	
    ''' <summary>
    ''' Draws the stage-1 boss: five PicBoss01_Bkf00 strips on each side, then the PicBoss01 body
    ''' last. On each side, two strips are fanned ±16° and one is straight, and the straight one is
    ''' drawn twice-tall. Heights scale with BkfCnt1_1: 22 px per unit for rotated strips and 42 px
    ''' for straight ones, so 0 gives zero-height strips. Strip tops sit at Py + 50 (-165 + 215).
    ''' </summary>
    Private Sub DisplayTeki_56_St1(ByVal CanvasWork As System.Drawing.Bitmap, ByVal ti1_1 As Integer)
        '表示（敵  1_1)

        Dim trans As New System.Drawing.Drawing2D.Matrix()
        ' The pivot is x + 16, the horizontal centre of the 32-wide strip, at its top edge. This
        ' makes the strip swing about its attachment point rather than about the canvas origin.
        trans.RotateAt(16, New PointF(ch_Teki1_1_Px(ti1_1) - 1 - 73 + 16, ch_Teki1_1_Py(ti1_1) - 165 + 215))

        ' Each block takes a fresh Graphics from the bitmap, so a Transform set here does not
        ' carry into the next draw; that is why the straight strips need no reset. The Graphics
        ' and then the Matrix are disposed per block.
        With Graphics.FromImage(CanvasWork)
            .Transform = trans
            .DrawImage(PicBoss01_Bkf00.Image, ch_Teki1_1_Px(ti1_1) - 1 - 73, ch_Teki1_1_Py(ti1_1) - 165 + 215, 32, 22 * ch_Teki1_1_BkfCnt1_1(ti1_1))
            .Dispose()
        End With
        trans.Dispose()

        Dim trans2 As New System.Drawing.Drawing2D.Matrix()
        trans2.RotateAt(-16, New PointF(ch_Teki1_1_Px(ti1_1) - 1 - 73 + 16, ch_Teki1_1_Py(ti1_1) - 165 + 215))

        With Graphics.FromImage(CanvasWork)
            .Transform = trans2
            .DrawImage(PicBoss01_Bkf00.Image, ch_Teki1_1_Px(ti1_1) - 1 - 73, ch_Teki1_1_Py(ti1_1) - 165 + 215, 32, 22 * ch_Teki1_1_BkfCnt1_1(ti1_1))
            .Dispose()
        End With
        trans2.Dispose()

        With Graphics.FromImage(CanvasWork)
            .DrawImage(PicBoss01_Bkf00.Image, ch_Teki1_1_Px(ti1_1) - 1 - 73, ch_Teki1_1_Py(ti1_1) - 165 + 215, 32, 42 * ch_Teki1_1_BkfCnt1_1(ti1_1))
            .Dispose()
        End With

        Dim trans3 As New System.Drawing.Drawing2D.Matrix()
        ' The right side mirrors the left at Px + 72 instead of Px - 74, with its own pivot at
        ' that strip's x + 16.
        trans3.RotateAt(16, New PointF(ch_Teki1_1_Px(ti1_1) - 1 + 73 + 16, ch_Teki1_1_Py(ti1_1) - 165 + 215))

        With Graphics.FromImage(CanvasWork)
            .Transform = trans3
            .DrawImage(PicBoss01_Bkf00.Image, ch_Teki1_1_Px(ti1_1) - 1 + 73, ch_Teki1_1_Py(ti1_1) - 165 + 215, 32, 22 * ch_Teki1_1_BkfCnt1_1(ti1_1))
            .Dispose()
        End With
        trans3.Dispose()

        Dim trans4 As New System.Drawing.Drawing2D.Matrix()
        trans4.RotateAt(-16, New PointF(ch_Teki1_1_Px(ti1_1) - 1 + 73 + 16, ch_Teki1_1_Py(ti1_1) - 165 + 215))

        With Graphics.FromImage(CanvasWork)
            .Transform = trans4
            .DrawImage(PicBoss01_Bkf00.Image, ch_Teki1_1_Px(ti1_1) - 1 + 73, ch_Teki1_1_Py(ti1_1) - 165 + 215, 32, 22 * ch_Teki1_1_BkfCnt1_1(ti1_1))
            .Dispose()
        End With
        trans4.Dispose()

        With Graphics.FromImage(CanvasWork)
            .DrawImage(PicBoss01_Bkf00.Image, ch_Teki1_1_Px(ti1_1) - 1 + 73, ch_Teki1_1_Py(ti1_1) - 165 + 215, 32, 42 * ch_Teki1_1_BkfCnt1_1(ti1_1))
            .Dispose()
        End With

        With Graphics.FromImage(CanvasWork)
            ' The body is 440 × 360 with its top-left corner at (Px - 205, Py - 165), so the enemy
            ' position lies 205 px right of and 165 px below that corner.
            .DrawImage(PicBoss01.Image, ch_Teki1_1_Px(ti1_1) - 205, ch_Teki1_1_Py(ti1_1) - 165, 460 - 20, 360)
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Stage-2 boss: one 50-px-wide PicBoss02_Bkf00 strip, then the 440 × 360 body placed as in
    ''' DisplayTeki_56_St1. The strip's bottom edge stays at Py - 112 while its height of 15 ×
    ''' BkfCnt1_1 grows upward, putting its top at Py - 112 - 15 × BkfCnt1_1.
    ''' </summary>
    Private Sub DisplayTeki_56_St2(ByVal CanvasWork As System.Drawing.Bitmap, ByVal ti1_1 As Integer)
        'ガトリング左
        With Graphics.FromImage(CanvasWork)
            .DrawImage(PicBoss02_Bkf00.Image, ch_Teki1_1_Px(ti1_1) - 10, ch_Teki1_1_Py(ti1_1) - 175 + 63 - 15 * ch_Teki1_1_BkfCnt1_1(ti1_1), 50, 15 * ch_Teki1_1_BkfCnt1_1(ti1_1))
            .Dispose()
        End With

        With Graphics.FromImage(CanvasWork)
            .DrawImage(PicBoss02.Image, ch_Teki1_1_Px(ti1_1) - 205, ch_Teki1_1_Py(ti1_1) - 165, 460 - 20, 360)
            .Dispose()
        End With

    End Sub

    ''' <summary>
    ''' Stage-3 boss: two inner strips, then three strips in each outer group, then the PicBoss03
    ''' body last. In each outer group one strip is rotated by -16 + Mr1_1, one by 16 + Mr1_1 and
    ''' one is unrotated. Every strip keeps its bottom edge fixed and grows upward by 15 px per
    ''' BkfCnt1_1 unit.
    ''' </summary>
    Private Sub DisplayTeki_56_St3(ByVal CanvasWork As System.Drawing.Bitmap, ByVal ti1_1 As Integer)

        'ガトリング
        With Graphics.FromImage(CanvasWork)
            ' The two untransformed inner strips are 12 px wide, at Px - 37 and Px + 55, with
            ' their bottoms at Py - 97.
            .DrawImage(PicBoss03_Bkf00.Image, ch_Teki1_1_Px(ti1_1) + 9 - 46, ch_Teki1_1_Py(ti1_1) - 165 + 68 - 15 * ch_Teki1_1_BkfCnt1_1(ti1_1), 12, 15 * ch_Teki1_1_BkfCnt1_1(ti1_1))
            .Dispose()
        End With

        With Graphics.FromImage(CanvasWork)
            .DrawImage(PicBoss03_Bkf00.Image, ch_Teki1_1_Px(ti1_1) + 9 + 46, ch_Teki1_1_Py(ti1_1) - 165 + 68 - 15 * ch_Teki1_1_BkfCnt1_1(ti1_1), 12, 15 * ch_Teki1_1_BkfCnt1_1(ti1_1))
            .Dispose()
        End With

        ' 左大触手

        Dim trans As New System.Drawing.Drawing2D.Matrix()
        ' The pivot (strip x + 6, Py - 113) is the bottom centre of the 12-wide strip, so the
        ' strip turns about its fixed base. Mr1_1 adds the same number of degrees to both the -16
        ' and +16 strips, swinging the pair together; with Mr1_1 = 0 they spread symmetrically.
        trans.RotateAt(-16 + ch_Teki1_1_Mr1_1(ti1_1), New PointF(ch_Teki1_1_Px(ti1_1) + 9 - 162 + 6, ch_Teki1_1_Py(ti1_1) - 165 + 52))

        With Graphics.FromImage(CanvasWork)
            .Transform = trans
            .DrawImage(PicBoss03_Bkf00.Image, ch_Teki1_1_Px(ti1_1) + 9 - 162, ch_Teki1_1_Py(ti1_1) - 165 + 52 - 15 * ch_Teki1_1_BkfCnt1_1(ti1_1), 12, 15 * ch_Teki1_1_BkfCnt1_1(ti1_1))
            .Dispose()
        End With
        trans.Dispose()


        ' 右大触手

        Dim trans2 As New System.Drawing.Drawing2D.Matrix()
        trans2.RotateAt(16 + ch_Teki1_1_Mr1_1(ti1_1), New PointF(ch_Teki1_1_Px(ti1_1) + 9 - 162 + 6, ch_Teki1_1_Py(ti1_1) - 165 + 52))

        With Graphics.FromImage(CanvasWork)
            .Transform = trans2
            .DrawImage(PicBoss03_Bkf00.Image, ch_Teki1_1_Px(ti1_1) + 9 - 162, ch_Teki1_1_Py(ti1_1) - 165 + 52 - 15 * ch_Teki1_1_BkfCnt1_1(ti1_1), 12, 15 * ch_Teki1_1_BkfCnt1_1(ti1_1))
            .Dispose()
        End With
        trans2.Dispose()

        ' The unrotated strip of the left group at Px - 153 lies between its two rotated copies.
        ' The trans3 and trans4 blocks below repeat all three strips at Px + 171.
        With Graphics.FromImage(CanvasWork)
            .DrawImage(PicBoss03_Bkf00.Image, ch_Teki1_1_Px(ti1_1) + 9 - 162, ch_Teki1_1_Py(ti1_1) - 165 + 52 - 15 * ch_Teki1_1_BkfCnt1_1(ti1_1), 12, 15 * ch_Teki1_1_BkfCnt1_1(ti1_1))
            .Dispose()
        End With

        ' 左大触手

        Dim trans3 As New System.Drawing.Drawing2D.Matrix()
        trans3.RotateAt(-16 + ch_Teki1_1_Mr1_1(ti1_1), New PointF(ch_Teki1_1_Px(ti1_1) + 9 + 162 + 6, ch_Teki1_1_Py(ti1_1) - 165 + 52))

        With Graphics.FromImage(CanvasWork)
            .Transform = trans3
            .DrawImage(PicBoss03_Bkf00.Image, ch_Teki1_1_Px(ti1_1) + 9 + 162, ch_Teki1_1_Py(ti1_1) - 165 + 52 - 15 * ch_Teki1_1_BkfCnt1_1(ti1_1), 12, 15 * ch_Teki1_1_BkfCnt1_1(ti1_1))
            .Dispose()
        End With
        trans3.Dispose()

        ' 右大触手

        Dim trans4 As New System.Drawing.Drawing2D.Matrix()
        trans4.RotateAt(16 + ch_Teki1_1_Mr1_1(ti1_1), New PointF(ch_Teki1_1_Px(ti1_1) + 9 + 162 + 6, ch_Teki1_1_Py(ti1_1) - 165 + 52))

        With Graphics.FromImage(CanvasWork)
            .Transform = trans4
            .DrawImage(PicBoss03_Bkf00.Image, ch_Teki1_1_Px(ti1_1) + 9 + 162, ch_Teki1_1_Py(ti1_1) - 165 + 52 - 15 * ch_Teki1_1_BkfCnt1_1(ti1_1), 12, 15 * ch_Teki1_1_BkfCnt1_1(ti1_1))
            .Dispose()
        End With
        trans4.Dispose()

        With Graphics.FromImage(CanvasWork)
            .DrawImage(PicBoss03_Bkf00.Image, ch_Teki1_1_Px(ti1_1) + 9 + 162, ch_Teki1_1_Py(ti1_1) - 165 + 52 - 15 * ch_Teki1_1_BkfCnt1_1(ti1_1), 12, 15 * ch_Teki1_1_BkfCnt1_1(ti1_1))
            .Dispose()
        End With

        With Graphics.FromImage(CanvasWork)
            ' The body is drawn last, at Px - 215 and 460 wide (20 px wider than the other two
            ' stages), so it lies over the strips wherever they overlap.
            .DrawImage(PicBoss03.Image, ch_Teki1_1_Px(ti1_1) - 215, ch_Teki1_1_Py(ti1_1) - 165, 460, 360)
            .Dispose()
        End With
    End Sub
End Class
