' Runs three kinds of enemy bullets for the ch_Teki1_1 enemies: L_V1 and R_V1 fire from enemies 44
' to 47 when m_Back_No is 5, and L_V3 fires from enemies 32 to 39 when it is 4. Each kind keeps a
' counter cnt for each enemy and arrays indexed (enemy, slot) for position, speed, angle and an
' active flag. Set counts up and, on matching ticks, a SetPtn routine passes a slot to Put, which
' places it relative to the enemy's Px, Py and Rt1 values and marks it active. Move advances
' active slots along their angle, parks any that leave the area, and raises ch_Jiki1_1_BonBon when
' one enters the player's box. Draw paints active slots as rotated sprites.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	'=================================================================================================================================
	'Teki1_1_Setuno_L
	'  V0:【初期位置】
	Private Sub PutTeki1_1_Setuno_L_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		'１番機関銃の機体・オブジェクト番号　Teki1_1　（0から始まることに注意！）：Kazu番号。
		'＜Kazu1（弾）毎にｘｙｄｒが異なる＞
		'V0:【初期位置】

		'	【撃つ位置】
		'１．弾初期位置ｘｙ	th00_0_0_x(Kazu0,Kazu1),_y()に設定
		'４．弾ｘｙ移動量　　th00_0_0_dx(Kazu0,Kazu1),_dy()に設定
		'５．弾ｘの移動量にｙの動きを加える
		'					th00_0_0_dr()を使うと機体の前に弾が撃てる。
		'２．弾角度  th00_0_0_dr(Kazu0,Kazu1)に設定
		'    キャラ移動方向キャラの左だから―90
		'-------------------------------------
		If ch_Teki1_1_Setuno_L_V1_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

			' Only a free slot (active 0) is filled, so a bullet still in flight when its tick
			' comes round is left alone for that cycle. Position and angle are set only inside
			' this block, but the speed and flags below are written for every free slot.
			If m_Back_No = 5 Then	'Bakuhatuen1_1_0_MAX: Teki1_1_Setuno_L_V1_Val0_0_0: PutTeki1_1_Setuno_L_V1_Val0_0_0: 
				If Kazu0 >= 44 And Kazu0 <= 47 Then
					'１．弾初期位置計算
					'ｘ,ｙはキャラの操作時の位置に依って変わる。
					'--ｘｙ未知数、弾道を角度から決める-----------------
					'弾道の計算式が未知の場合
					'弾の発射角度dr θ使用。撃ち始める方向　弾道曲げる
					ch_Teki1_1_Setuno_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 42 - 57 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 1.6 * ch_Teki1_1_Rt1_3(Kazu0) + 57 + 100 * Math.Cos((80 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					' With the constants folded, x = Px - 42 - 0.8·Rt1_2 - 1.6·Rt1_3 + 100·cos θ
					' and y = Py - 45 + 100·sin θ, with θ = 80° + 1.5° per unit of Rt1_10. The
					' bullet therefore starts 100 pixels from a pivot along its firing direction.
					' Slots 0 to 19 get that same θ in radians as dr, so Move carries them
					' straight on outward. Example: Rt1_10 = 0 gives cos 80° ≈ 0.17 and sin 80° ≈
					' 0.98, so the start is about 17 right of and 98 below the pivot.
					ch_Teki1_1_Setuno_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 43 - 23 - 102 + 148 + 100 * Math.Sin((80 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					'０．弾撃ち始める方向＆弾道弾道曲げる
					'   弾の発射角度設定
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Setuno_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = (80 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
				End If
			End If


			'２．弾角度，方向制御  
			'    キャラ移動方向キャラの左だから―90 操作時に弾の発射角度設定
			'４．弾ｘｙ移動量　　
			ch_Teki1_1_Setuno_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
			' dx and dy are both 9, so each Move step covers 9 pixels along dr. At 80° that is
			' about +1.6 in x and +8.9 in y per step.
			ch_Teki1_1_Setuno_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
			'９．弾の発射モード：0　通常発射　１変化弾
			ch_Teki1_1_Setuno_L_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
			'10．アニメーションカウント
			ch_Teki1_1_Setuno_L_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			'11．弾の向き　true up or etc. false down or right
			ch_Teki1_1_Setuno_L_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1
			'６．弾がボンボンになるフラグ
			ch_Teki1_1_Setuno_L_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			'７．弾ボンボン時の初期カウント設定
			ch_Teki1_1_Setuno_L_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			'８．弾のアクティブ化フラグ	0:紙の残像　1：描画あり
			ch_Teki1_1_Setuno_L_V1_Val0_0_0_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	''' <summary>
	''' A second timing rule fires slot i when cnt equals 4·i, for example slot 3 at cnt 12. Set
	''' uses SetPtn5 rather than this one.
	''' </summary>
	Private Sub SetPtn1Teki1_1_Setuno_L_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer) '発射（弱爆弾）
		If ch_Teki1_1_Setuno_L_V1_Val0_0_0_cnt(Kazu0) = i + 3 * i Then PutTeki1_1_Setuno_L_V1_Val0_0_0(Kazu0, i)
	End Sub
	''' <summary>
	''' Fires slot i when cnt equals 5·i. Set raises cnt before it loops, so cnt is at least 1 here.
	''' The matching ticks are therefore 5, 10 … 95, which means slots 1 to 19 as far as the loop
	''' reaches them.
	''' </summary>
	Private Sub SetPtn5Teki1_1_Setuno_L_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		'キャラ数, 初期値 i
		'5つ5つ逐次，１枚
		If ch_Teki1_1_Setuno_L_V1_Val0_0_0_cnt(Kazu0) = 5 * i Then PutTeki1_1_Setuno_L_V1_Val0_0_0(Kazu0, i)
	End Sub
	''' <summary>
	''' Called with one enemy index at a time. cnt rises by 1 first, then every slot index is
	''' offered to SetPtn5, and only i = cnt/5 can match, so at most one slot fires per call. The
	''' counter returns to 0 once it reaches 95, right after the tick for slot 19.
	''' </summary>
	Private Sub SetTeki1_1_Setuno_L_V1_Val0_0_0(ByVal Kazu0 As Integer) '発射（弱爆弾）
		'発射（弱爆弾）
		'発射間隔を時々で変える場合には．．．
		ch_Teki1_1_Setuno_L_V1_Val0_0_0_cnt(Kazu0) += 1

		' The stage and enemy range here are the same ones Put checks, so each slot passed on gets
		' a new position and angle.
		If m_Back_No = 5 Then	'Bakuhatuen1_1_0_MAX: Teki1_1_Setuno_L_V1_Val0_0_0: PutTeki1_1_Setuno_L_V1_Val0_0_0: 
			If Kazu0 >= 44 And Kazu0 <= 47 Then
				'等間隔で
				For i = 0 To ch_Teki1_1_Setuno_L_V1_Val0_0_0_MAX
					'5つ5つ逐次
					SetPtn5Teki1_1_Setuno_L_V1_Val0_0_0(Kazu0, i)
				Next
				'Ptn100ごとの場合
				If ch_Teki1_1_Setuno_L_V1_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_Setuno_L_V1_Val0_0_0_cnt(Kazu0) = 0
			End If
		End If
	End Sub
	''' <summary>
	''' Walks every enemy and every slot, whatever the stage; only slots whose active flag is 1 are
	''' moved or tested.
	''' </summary>
	Private Sub MoveTeki1_1_Setuno_L_V1_Val0_0_0()
		Dim Kazu0 As Integer
		Dim Kazu1 As Integer
		For Kazu0 = 0 To ch_Teki1_1_MAX
			For Kazu1 = 0 To ch_Teki1_1_Setuno_L_V1_Val0_0_0_MAX
				If ch_Teki1_1_Setuno_L_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
					'3．弾移動　弾の発射先に関しては，以下を基本している。
					'    キャラ移動力×2＋基本スピード

					ch_Teki1_1_Setuno_L_V1_Val0_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_Setuno_L_V1_Val0_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_Setuno_L_V1_Val0_0_0_dr(Kazu0, Kazu1))
					' Steps along dr, which is in radians: x gains dx·cos dr and y gains dy·sin
					' dr. y grows downward on the bitmap, so a positive sin moves the bullet down.
					ch_Teki1_1_Setuno_L_V1_Val0_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_Setuno_L_V1_Val0_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_Setuno_L_V1_Val0_0_0_dr(Kazu0, Kazu1))

					'7．弾位置範囲判定 アクティブ化
					'範囲外は全てアクティブフラグを消す。再利用サインは、
					'初期設定枠の外、初期枠外で頂点 Teki1_1_Setuno_L_V1_Val0_0_0_x()、 Teki1_1_Setuno_L_V1_Val0_0_0_y()、
					'初期枠外縦方向最大横最大  Take00.a0_1_b470_2_MIN,  Take00.a479_1_b0_2_MAXが設定されていたら初期枠外縦方向最もマイナス横最もマイナス Take00.a479_1_b0_2_MIN
					'初期枠外縦方向最もマイナス横最も大で Take00.a0_1_b479_2_MIN -  Take00.a479_1_b0_2_MAX - Take00.a479_1_b0_2_MINは移動力を超えるので
					If (ch_Teki1_1_Setuno_L_V1_Val0_0_0_x(Kazu0, Kazu1) <= WG - 130 Or ch_Teki1_1_Setuno_L_V1_Val0_0_0_x(Kazu0, Kazu1) >= B270 + WG + 130 Or ch_Teki1_1_Setuno_L_V1_Val0_0_0_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_Setuno_L_V1_Val0_0_0_y(Kazu0, Kazu1) >= B480 + 60) Then
						' A bullet outside the bounds (x ≤ WG-130 or ≥ B270+WG+130, y ≤ -60 or ≥
						' B480+60) is parked at the same place Init uses. Its speed is zeroed and
						' active is cleared, so Put can reuse the slot on a later tick.
						ch_Teki1_1_Setuno_L_V1_Val0_0_0_x(Kazu0, Kazu1) = B270 + 2550
						ch_Teki1_1_Setuno_L_V1_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 1 * 10) / 2
						ch_Teki1_1_Setuno_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 0
						ch_Teki1_1_Setuno_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 0
						ch_Teki1_1_Setuno_L_V1_Val0_0_0_active(Kazu0, Kazu1) = 0
					End If
					'１１．キャラとの当たり判定（自機のみ当たり。２機は簡易ルーチン
					If ch_Teki1_1_Setuno_L_V1_Val0_0_0_x(Kazu0, Kazu1) > 0 Then
						' The hit test runs in the same pass, after any parking. It checks the
						' player box when ch_Jiki1_1_Active is 1 or ch_Jiki1_1_BonBon is still 0.
						If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
							' The box runs from Px+20 to Px+50 in x and from Py+30 to Py+70 in y,
							' measured from the player. With Px = 100 and Py = 200, a bullet at
							' (130, 250) is inside and sets ch_Jiki1_1_BonBon to 1.
							If ch_Teki1_1_Setuno_L_V1_Val0_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Setuno_L_V1_Val0_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50 Then
								If ch_Teki1_1_Setuno_L_V1_Val0_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Setuno_L_V1_Val0_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If
				End If
			Next
		Next
	End Sub
	''' <summary>
	''' Draws only on stage 5 and only for enemies 44 to 47, the same range Set fires from, onto the
	''' CanvasWork bitmap passed in.
	''' </summary>
	Private Sub DrawTeki1_1_Setuno_L_V1_Val0_0_0(ByVal CanvasWork As Bitmap)
		Dim Kazu0 As Integer
		Dim Kazu1 As Integer

		'V0:【位置動き】

		If m_Back_No = 5 Then	'Bakuhatuen1_1_0_MAX: Teki1_1_Setuno_L_V1_Val0_0_0(): DrawTeki1_1_Setuno_L_V1_Val0_0_0

			'１２．アニメーション移動　マルチアニメ時は特に：ダメージ抽出用初期設定を若干上回り　Kazu0 領域内でアニメを動かす。
			'  初期位置は＜【※】Teki1_1_Setuno_L_V1_Val0_0_0_MAX; Teki1_1_Setuno_L_V1_Val0_0_0_MIN＞に設定
			For Kazu0 = 44 To 47
				For Kazu1 = 0 To ch_Teki1_1_Setuno_L_V1_Val0_0_0_MAX
					If ch_Teki1_1_Setuno_L_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
						'キャラの回転
						Dim bmp__1 As Graphics
						' The matrix rotates about the bullet point by dr in degrees minus 90, so
						' a sprite drawn upright points along its path. For example, dr = 80°
						' gives a turn of -10°, and CInt rounds the angle to whole degrees.
						Dim trans As New Drawing2D.Matrix
						'中心点を指定して，画像角度はラジアンでなく度数　−９０度をはずす
						trans.RotateAt(CInt(-90 + (ch_Teki1_1_Setuno_L_V1_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI)), New Point(ch_Teki1_1_Setuno_L_V1_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Setuno_L_V1_Val0_0_0_y(Kazu0, Kazu1)))
						' A Graphics is opened on the canvas for each bullet, so the rotation
						' applies to that one draw only. The 18×50 area at the top-left of the
						' image is placed centred on (x, y).
						bmp__1 = Graphics.FromImage(CanvasWork)
						bmp__1.Transform = trans
						'キャラの書き直し
						bmp__1.DrawImage(PicSt5_Szak2_Robo0_8_Val00.Image, _
							New Rectangle(New Point(ch_Teki1_1_Setuno_L_V1_Val0_0_0_x(Kazu0, Kazu1) - 9 * 1, ch_Teki1_1_Setuno_L_V1_Val0_0_0_y(Kazu0, Kazu1) - 25 * 1), _
							New Size(9 * 2, 25 * 2)), _
						New Rectangle(New Point(0, 0), New Size(9 * 2, 25 * 2)), _
						GraphicsUnit.Pixel)
						' Both the Graphics and the Matrix are disposed on each pass because a new
						' pair is made for every bullet.
						bmp__1.Dispose()
						trans.Dispose()
					End If
				Next
			Next
		End If
	End Sub
	'----------------------------------------------------------------------------------------
	Private Sub InitTeki1_1_Setuno_R_V1_Val0_0_0()
		'１．弾初期位置ｘｙ	th00_0_0_x(Kazu0,Kazu1),th00_0_0_y()に設定
		'２．弾角度  th00_0_0_dr(Kazu0,Kazu1)に設定
		'３．弾ｘｙ移動量　　お邪魔している站倒　ＹのＹ成分
		Dim Kazu0 As Integer
		' Sets every slot of every enemy to the parked state Move uses for spent bullets and
		' zeroes each enemy's cnt, so the first Set call compares against cnt 1.
		Dim Kazu1 As Integer
		For Kazu0 = 0 To ch_Teki1_1_MAX
			For Kazu1 = 0 To ch_Teki1_1_Setuno_R_V1_Val0_0_0_MAX
				ch_Teki1_1_Setuno_R_V1_Val0_0_0_x(Kazu0, Kazu1) = B270 + 2550
				ch_Teki1_1_Setuno_R_V1_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 1 * 10) / 2
				ch_Teki1_1_Setuno_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_R_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_R_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_R_V1_Val0_0_0_stf(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_R_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_R_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 0
			Next
			ch_Teki1_1_Setuno_R_V1_Val0_0_0_cnt(Kazu0) = 0
		Next
	End Sub
	''' <summary>
	''' Works like the L_V1 Put, but the Rt1_2 and Rt1_3 terms have the opposite sign and θ = 100° +
	''' 1.5° per unit of Rt1_10.
	''' </summary>
	Private Sub PutTeki1_1_Setuno_R_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		'１番機関銃の機体・オブジェクト番号　Teki1_1　（0から始まることに注意！）：Kazu番号。
		'＜Kazu1（弾）毎にｘｙｄｒが異なる＞

		'V1:【初期位置】

		'	【撃つ位置】
		'１．弾初期位置ｘｙ	th00_0_0_x(Kazu0,Kazu1),_y()に設定
		'４．弾ｘｙ移動量　　th00_0_0_dx(Kazu0,Kazu1),_dy()に設定
		'５．弾ｘの移動量にｙの動きを加える
		'					th00_0_0_dr()を使うと機体の前に弾が撃てる。
		'２．弾角度  th00_0_0_dr(Kazu0,Kazu1)に設定
		'    キャラ移動方向キャラの左だから―90
		'-------------------------------------
		If ch_Teki1_1_Setuno_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

			If m_Back_No = 5 Then	'Bakuhatuen1_1_0_MAX: Teki1_1_Setuno_R_V1_Val0_0_0: PutTeki1_1_Setuno_R_V1_Val0_0_0: 
				If Kazu0 >= 44 And Kazu0 <= 47 Then
					'--ｘｙ未知数、弾道を角度から決める-----------------
					'弾道の計算式が未知の場合
					'弾の発射角度dr θ使用
					'１．弾初期位置計算
					'ｘ,ｙはキャラの操作時の位置に依って変わる。
					ch_Teki1_1_Setuno_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 42 + 57 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 1.6 * ch_Teki1_1_Rt1_3(Kazu0) + 57 + 100 * Math.Cos((100 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					' With the constants folded, x = Px + 72 + 0.8·Rt1_2 + 1.6·Rt1_3 + 100·cos θ
					' and y = Py - 45 + 100·sin θ. Example: Rt1_10 = 0 gives θ = 100° and cos ≈
					' -0.17, so the bullet starts about 17 left of the pivot. It then drifts left
					' about 1.6 per step, where L_V1 drifts right.
					ch_Teki1_1_Setuno_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 43 - 23 - 102 + 148 + 100 * Math.Sin((100 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					'０．弾撃ち始める方向＆弾道弾道曲げる
					'   弾の発射角度設定
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Setuno_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					'余弦地Ｘ軸縦軸　　正弦地Ｙ横軸
				End If
			End If
			'２．弾角度  th00_0_0_dr(Kazu0,Kazu1)に設定
			'    キャラ移動方向キャラの左だから―90 操作時に弾の発射角度設定
			'４．弾ｘｙ移動量　　
			ch_Teki1_1_Setuno_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
			' The speed is 9 here as in L_V1; the two kinds differ only in pivot and dr.
			ch_Teki1_1_Setuno_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
			'９．弾の発射モード：0　通常発射　１変化弾
			ch_Teki1_1_Setuno_R_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
			'10．アニメーションカウント
			ch_Teki1_1_Setuno_R_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			'11．弾の向き　true up or etc. false down or right
			ch_Teki1_1_Setuno_R_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1
			'６．弾がボンボンになるフラグ
			ch_Teki1_1_Setuno_R_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			'７．弾ボンボン時の初期カウント設定
			ch_Teki1_1_Setuno_R_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			'８．弾のアクティブ化フラグ	0:紙の残像　1：描画あり
			ch_Teki1_1_Setuno_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	Private Sub SetPtn1Teki1_1_Setuno_R_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer) '発射（弱爆弾）
		If ch_Teki1_1_Setuno_R_V1_Val0_0_0_cnt(Kazu0) = i + 3 * i Then PutTeki1_1_Setuno_R_V1_Val0_0_0(Kazu0, i)
	End Sub
	''' <summary>
	''' Uses the same tick rule as L_V1, slot i on cnt = 5·i, but reads this kind's own cnt.
	''' </summary>
	Private Sub SetPtn5Teki1_1_Setuno_R_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		'キャラ数, 初期値 i
		'5つ5つ逐次，１枚
		If ch_Teki1_1_Setuno_R_V1_Val0_0_0_cnt(Kazu0) = 5 * i Then PutTeki1_1_Setuno_R_V1_Val0_0_0(Kazu0, i)
	End Sub
	''' <summary>
	''' R_V1 keeps its own cnt and returns it to 0 at 95 the same way, so its cycle runs apart from
	''' the L_V1 counter.
	''' </summary>
	Private Sub SetTeki1_1_Setuno_R_V1_Val0_0_0(ByVal Kazu0 As Integer) '発射（弱爆弾）
		'発射（弱爆弾）
		'発射間隔を時々で変える場合には．．．
		ch_Teki1_1_Setuno_R_V1_Val0_0_0_cnt(Kazu0) += 1

		If m_Back_No = 5 Then	'V1: Bakuhatuen1_1_0: Teki1_1_Setuno_R_V1_Val0_0_0:
			If Kazu0 >= 44 And Kazu0 <= 47 Then
				'等間隔で
				For i = 0 To ch_Teki1_1_Setuno_R_V1_Val0_0_0_MAX
					'5つ5つ逐次
					SetPtn5Teki1_1_Setuno_R_V1_Val0_0_0(Kazu0, i)
				Next
				'Ptn100ごとの場合
				If ch_Teki1_1_Setuno_R_V1_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_Setuno_R_V1_Val0_0_0_cnt(Kazu0) = 0
			End If
		End If
	End Sub
	''' <summary>
	''' Applies the same movement, parking and player-hit rules as the L_V1 Move to the R_V1 arrays.
	''' </summary>
	Private Sub MoveTeki1_1_Setuno_R_V1_Val0_0_0()
		Dim Kazu0 As Integer
		Dim Kazu1 As Integer
		For Kazu0 = 0 To ch_Teki1_1_MAX
			For Kazu1 = 0 To ch_Teki1_1_Setuno_R_V1_Val0_0_0_MAX
				If ch_Teki1_1_Setuno_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
					'3．弾移動
					'   弾の発射先に関しては，以下を基本している。
					'   キャラ移動力×2＋基本スピード

					ch_Teki1_1_Setuno_R_V1_Val0_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_Setuno_R_V1_Val0_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_Setuno_R_V1_Val0_0_0_dr(Kazu0, Kazu1))
					ch_Teki1_1_Setuno_R_V1_Val0_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_Setuno_R_V1_Val0_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_Setuno_R_V1_Val0_0_0_dr(Kazu0, Kazu1))

					'7．弾位置範囲判定 アクティブ化
					'範囲外は全てアクティブフラグを消す。再利用サインは、
					'初期設定枠の外、初期枠外で頂点 th00_1_0_x()、 th00_1_0_y()、
					'初期枠外縦方向最大横最大  Take00.a0_1_b470_2_MIN,  Take00.a479_1_b0_2_MAXが設定されていたら初期枠外縦方向最もマイナス横最もマイナス Take00.a479_1_b0_2_MIN
					'初期枠外縦方向最もマイナス横最も大で Take00.a0_1_b479_2_MIN -  Take00.a479_1_b0_2_MAX - Take00.a479_1_b0_2_MINは移動力を超えるので
					If (ch_Teki1_1_Setuno_R_V1_Val0_0_0_x(Kazu0, Kazu1) <= WG - 130 Or ch_Teki1_1_Setuno_R_V1_Val0_0_0_x(Kazu0, Kazu1) >= B270 + WG + 130 Or ch_Teki1_1_Setuno_R_V1_Val0_0_0_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_Setuno_R_V1_Val0_0_0_y(Kazu0, Kazu1) >= B480 + 60) Then
						ch_Teki1_1_Setuno_R_V1_Val0_0_0_x(Kazu0, Kazu1) = B270 + 2550
						ch_Teki1_1_Setuno_R_V1_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 1 * 10) / 2
						ch_Teki1_1_Setuno_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 0
						ch_Teki1_1_Setuno_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 0
						ch_Teki1_1_Setuno_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 0
					End If
					'１１．キャラとの当たり判定（自機のみ当たり。２機は簡易ルーチン
					If ch_Teki1_1_Setuno_R_V1_Val0_0_0_x(Kazu0, Kazu1) > 0 Then
						If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
							If ch_Teki1_1_Setuno_R_V1_Val0_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Setuno_R_V1_Val0_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50 Then
								If ch_Teki1_1_Setuno_R_V1_Val0_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Setuno_R_V1_Val0_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If
				End If
			Next
		Next
	End Sub
	''' <summary>
	''' Draws the same image in the same rotated way as L_V1. With the -90° offset, R_V1 bullets at
	''' 100° turn by +10°.
	''' </summary>
	Private Sub DrawTeki1_1_Setuno_R_V1_Val0_0_0(ByVal CanvasWork As Bitmap)
		Dim Kazu0 As Integer
		Dim Kazu1 As Integer
		'	V1:【位置動き】

		If m_Back_No = 5 Then		'V1: Bakuhatuen1_1_0: Teki1_1_Setuno_R_V1_Val0_0_0: DrawTeki1_1_Setuno_R_V1_Val0_0_0
			'12．アニメーション移動　マルチアニメ時は特に：ダメージ抽出用初期設定を若干上回り　Kazu0 領域内でアニメを動かす。	
			'  初期位置は＜【※】Teki1_1_Setuno_R_V1_Val0_0_0_MAX; Teki1_1_Setuno_R_V1_Val0_0_0_MIN＞に設定
			For Kazu0 = 44 To 47
				For Kazu1 = 0 To ch_Teki1_1_Setuno_R_V1_Val0_0_0_MAX
					If ch_Teki1_1_Setuno_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
						'キャラの回転
						Dim bmp__1 As Graphics
						Dim trans As New Drawing2D.Matrix
						'中心点を指定して，画像角度はラジアンでなく度数　−９０度をはずす
						trans.RotateAt(CInt(-90 + (ch_Teki1_1_Setuno_R_V1_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI)), New Point(ch_Teki1_1_Setuno_R_V1_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Setuno_R_V1_Val0_0_0_y(Kazu0, Kazu1)))
						bmp__1 = Graphics.FromImage(CanvasWork)
						bmp__1.Transform = trans
						'キャラの書き直し
						bmp__1.DrawImage(PicSt5_Szak2_Robo0_8_Val00.Image, _
							New Rectangle(New Point(ch_Teki1_1_Setuno_R_V1_Val0_0_0_x(Kazu0, Kazu1) - 9 * 1, ch_Teki1_1_Setuno_R_V1_Val0_0_0_y(Kazu0, Kazu1) - 25 * 1), _
							New Size(9 * 2, 25 * 2)), _
						New Rectangle(New Point(0, 0), New Size(9 * 2, 25 * 2)), _
						GraphicsUnit.Pixel)
						bmp__1.Dispose()
						trans.Dispose()
					End If
				Next
			Next
		End If
	End Sub
	'----------------------------------------------------------------------------------
	Private Sub InitTeki1_1_Setuno_L_V3_Val0_0_0()
		'１．弾初期位置ｘｙ	th00_0_0_x(Kazu0,Kazu1),th00_0_0_y()に設定
		'２．弾角度  th00_0_0_dr(Kazu0,Kazu1)に設定
		'３．弾ｘｙ移動量　　お邪魔している站倒　ＹのＹ成分
		Dim Kazu0 As Integer
		' Clears the L_V3 arrays the same way as the R_V1 Init, for each slot up to
		' ch_Teki1_1_Setuno_L_V3_Val0_0_0_MAX of every enemy.
		Dim Kazu1 As Integer
		For Kazu0 = 0 To ch_Teki1_1_MAX
			For Kazu1 = 0 To ch_Teki1_1_Setuno_L_V3_Val0_0_0_MAX
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(Kazu0, Kazu1) = B270 + 2550
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 1 * 10) / 2
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_dx(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_dy(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_stf(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 0
			Next
			ch_Teki1_1_Setuno_L_V3_Val0_0_0_cnt(Kazu0) = 0
		Next
	End Sub
	''' <summary>
	''' Handles the stage 4 bullets. Enemies 32 to 35 and 36 to 39 use different pivots and radii,
	''' and the slot number picks one of three fan angles.
	''' </summary>
	Private Sub PutTeki1_1_Setuno_L_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		'１番機関銃の機体・オブジェクト番号　Teki1_1　（0から始まることに注意！）：Kazu番号。
		'＜Kazu1（弾）毎にｘｙｄｒが異なる＞

		'V3:【初期位置】

		'	【撃つ位置】
		'１．弾初期位置ｘｙ	th00_0_0_x(Kazu0,Kazu1),_y()に設定
		'４．弾ｘｙ移動量　　th00_0_0_dx(Kazu0,Kazu1),_dy()に設定
		'５．弾ｘの移動量にｙの動きを加える
		'					th00_0_0_dr()を使うと機体の前に弾が撃てる。
		'２．弾角度  th00_0_0_dr(Kazu0,Kazu1)に設定
		'    キャラ移動方向キャラの左だから―90
		'-------------------------------------
		If ch_Teki1_1_Setuno_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

			If m_Back_No = 4 Then
				If Kazu0 >= 32 And Kazu0 <= 35 Then
					' Position is written only for slots 0 to 59. The three 20-slot bands below
					' then get the angles θ, θ+10° and θ-10°.
					If Kazu1 >= 0 And Kazu1 <= 59 Then
						'１．弾初期位置計算
						'ｘ,ｙはキャラの操作時の位置に依って変わる。
						'--ｘｙ未知数、弾道を角度から決める-----------------
						'弾道の計算式が未知の場合
						'弾の発射角度dr θ使用。撃ち始める方向　弾道曲げる
						'設定ここから
						ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - ch_Teki1_1_Rt1_2(Kazu0) - ch_Teki1_1_Rt1_3(Kazu0) + 45 + 36 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						' The constants fold to y = Py - 52 + 36·sin(θ), and the x line above to
						' x = Px - 30 - Rt1_2 - Rt1_3 +
						' 36·cos(θ), with θ = 90° + 1.5° per unit of Rt1_10. The position uses 90°
						' for every slot, so all three fans leave from one point.
						ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 33 - 32 - 128 + 166 + 36 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					End If
					'０．弾撃ち始める方向＆弾道弾道曲げる
					'   弾の発射角度設定
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					' Example: Rt1_10 = 0 gives 90°, 100° and 80°. Each step, the middle bullet
					' moves straight down by 9 and the two side ones drift about 1.6 left and
					' right.
					If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (80 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					'設定ここまで
				End If

				' For enemies 36 to 39 the folded form is x = Px - 55 - Rt1_2 - 1.3·Rt1_3 -
				' 2.5·Rt1_4 + 125·cos θ and y = Py - 174 + 125·sin θ. This is a wider radius with
				' an extra Rt1_4 term, on the same three bands of angles.
				If Kazu0 >= 36 And Kazu0 <= 39 Then
					If Kazu1 >= 0 And Kazu1 <= 59 Then
						'設定ここから
						ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - ch_Teki1_1_Rt1_2(Kazu0) - 1.3 * ch_Teki1_1_Rt1_3(Kazu0) - 2.5 * ch_Teki1_1_Rt1_4(Kazu0) + 70 + 125 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 19 - 38 - 112 - 130 + 125 + 125 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					End If
					'０．弾撃ち始める方向＆弾道弾道曲げる
					'   弾の発射角度設定
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (80 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					'設定ここまで
				End If
			End If
			'２．弾角度，方向制御  
			'    キャラ移動方向キャラの左だから―90 操作時に弾の発射角度設定
			'４．弾ｘｙ移動量　　
			ch_Teki1_1_Setuno_L_V3_Val0_0_0_dx(Kazu0, Kazu1) = 9
			' The speed is 9 for all three bands, so the fan spreads only through dr.
			ch_Teki1_1_Setuno_L_V3_Val0_0_0_dy(Kazu0, Kazu1) = 9
			'９．弾の発射モード：0　通常発射　１変化弾
			ch_Teki1_1_Setuno_L_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
			'10．アニメーションカウント
			ch_Teki1_1_Setuno_L_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			'11．弾の向き　true up or etc. false down or right
			ch_Teki1_1_Setuno_L_V3_Val0_0_0_stf(Kazu0, Kazu1) = 1
			'６．弾がボンボンになるフラグ
			ch_Teki1_1_Setuno_L_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			'７．弾ボンボン時の初期カウント設定
			ch_Teki1_1_Setuno_L_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			'８．弾のアクティブ化フラグ	0:紙の残像　1：描画あり
			ch_Teki1_1_Setuno_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	Private Sub SetPtn1Teki1_1_Setuno_L_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer) '発射（弱爆弾）
		If ch_Teki1_1_Setuno_L_V3_Val0_0_0_cnt(Kazu0) = i + 3 * i Then PutTeki1_1_Setuno_L_V3_Val0_0_0(Kazu0, i)
	End Sub
	''' <summary>
	''' Fires three slots on one tick, one from each band: i, 20+i and 40+i. Example: cnt 25
	''' launches slots 5, 25 and 45 together.
	''' </summary>
	Private Sub SetPtn5Teki1_1_Setuno_L_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		'キャラ数, 初期値 i
		'5つ5つ逐次，3枚
		If ch_Teki1_1_Setuno_L_V3_Val0_0_0_cnt(Kazu0) = 5 * i Then
			PutTeki1_1_Setuno_L_V3_Val0_0_0(Kazu0, i)
			PutTeki1_1_Setuno_L_V3_Val0_0_0(Kazu0, 20 + i)
			PutTeki1_1_Setuno_L_V3_Val0_0_0(Kazu0, 40 + i)
		End If
	End Sub
	''' <summary>
	''' Works for enemies 32 to 39 on stage 4, with the slot loop fixed at 0 to 19 to match the
	''' 20-slot bands. cnt is at least 1 when compared, so volleys go out on ticks 5 to 95, and the
	''' counter returns to 0 at 95.
	''' </summary>
	Private Sub SetTeki1_1_Setuno_L_V3_Val0_0_0(ByVal Kazu0 As Integer) '発射（弱爆弾）
		'発射（弱爆弾）
		'発射間隔を時々で変える場合には．．．
		ch_Teki1_1_Setuno_L_V3_Val0_0_0_cnt(Kazu0) += 1

		If m_Back_No = 4 Then
			If Kazu0 >= 32 And Kazu0 <= 39 Then
				'等間隔で
				For i = 0 To 19
					'5つ5つ逐次
					SetPtn5Teki1_1_Setuno_L_V3_Val0_0_0(Kazu0, i)
				Next
				'Ptn100ごとの場合
				If ch_Teki1_1_Setuno_L_V3_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_Setuno_L_V3_Val0_0_0_cnt(Kazu0) = 0
			End If
		End If
	End Sub
	''' <summary>
	''' Applies the same movement, parking and player-hit rules as the other two Move routines to
	''' the L_V3 arrays.
	''' </summary>
	Private Sub MoveTeki1_1_Setuno_L_V3_Val0_0_0()
		Dim Kazu0 As Integer
		Dim Kazu1 As Integer
		For Kazu0 = 0 To ch_Teki1_1_MAX
			For Kazu1 = 0 To ch_Teki1_1_Setuno_L_V3_Val0_0_0_MAX
				If ch_Teki1_1_Setuno_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
					'3．弾移動　弾の発射先に関しては，以下を基本している。
					'    キャラ移動力×2＋基本スピード

					ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_Setuno_L_V3_Val0_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(Kazu0, Kazu1))
					ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_Setuno_L_V3_Val0_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(Kazu0, Kazu1))

					'7．弾位置範囲判定 アクティブ化
					'範囲外は全てアクティブフラグを消す。再利用サインは、
					'初期設定枠の外、初期枠外で頂点 Teki1_1_Setuno_L_V3_Val0_0_0_x()、 Teki1_1_Setuno_L_V3_Val0_0_0_y()、
					'初期枠外縦方向最大横最大  Take00.a0_1_b470_2_MIN,  Take00.a479_1_b0_2_MAXが設定されていたら初期枠外縦方向最もマイナス横最もマイナス Take00.a479_1_b0_2_MIN
					'初期枠外縦方向最もマイナス横最も大で Take00.a0_1_b479_2_MIN -  Take00.a479_1_b0_2_MAX - Take00.a479_1_b0_2_MINは移動力を超えるので
					If (ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(Kazu0, Kazu1) <= WG - 130 Or ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(Kazu0, Kazu1) >= B270 + WG + 130 Or ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(Kazu0, Kazu1) >= B480 + 60) Then
						ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(Kazu0, Kazu1) = B270 + 2550
						ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 1 * 10) / 2
						ch_Teki1_1_Setuno_L_V3_Val0_0_0_dx(Kazu0, Kazu1) = 0
						ch_Teki1_1_Setuno_L_V3_Val0_0_0_dy(Kazu0, Kazu1) = 0
						ch_Teki1_1_Setuno_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 0
					End If
					'１１．キャラとの当たり判定（自機のみ当たり。２機は簡易ルーチン
					If ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(Kazu0, Kazu1) > 0 Then
						' Nothing in this routine sets ch_Jiki1_1_BonBon back to 0 once it is 1;
						' that flag is only raised here.
						If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
							If ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50 Then
								If ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If
				End If
			Next
		Next
	End Sub
End Class
