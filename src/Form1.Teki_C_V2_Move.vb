' Moves the enemy laser-beam shots that this partial Form1 stores in two-dimensional arrays
' indexed by (i, j), and tests each one against the player character. The method advances a frame
' counter per shot, and for the enemies listed for the current background (m_Back_No 1 to 5) it
' turns the shot's heading angle through a repeating 401-frame sweep. Shots with j 0 to 19 turn
' one way and shots with j 20 to 39 turn the opposite way. Each active shot then steps along its
' heading and is parked and deactivated once it leaves the screen margins. A shot that lands in
' the player's hit box sets ch_Jiki1_1_BonBon to 1.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
#Region "ch_Teki1_1_C_V2_Val0_0_0"
#End Region
#Region "変数定義"
    '現在の背景の種類
#End Region
#Region "味方キャラクターの変数定義"
    'キャラ味方1_1(X)
    'キャラ味方1_1(Y)
    Dim ch_Jiki1_1_Py As Integer
    'ガードタイミング
    Dim ch_Jiki1_1_BonBon As Integer
    'キャラ味方1_1(動作状態)
    Dim ch_Jiki1_1_Active As Integer
#End Region
#Region "敵キャラクターの変数定義"
#End Region
#Region "敵キャラクターサブルーチン(C_Val0_0_0.vb)"
    ''' <summary>
    ''' Each call moves every shot whose active flag is 1 by exactly one step, so one call
    ''' corresponds to one frame of the sweep timing used below.
    ''' </summary>
    Private Sub MoveTeki1_1_C_V2_Val0_0_0()
        ' i is the first array index and is matched against each stage's list of enemy numbers; j
        ' is the second index and splits into two halves of 20.
        Dim i As Integer, j As Integer
        'シューティングタイプ１：敵の動き２：数本のレーザービームを発射する。
        For i = 0 To ch_Teki1_1_MAX
            ' Both loops include their MAX values, so every ch_Teki1_1_C_V2_Val0_0_0 array must
            ' have at least MAX+1 slots in each dimension. A smaller array makes the indexing
            ' throw.
            For j = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX
                '敵が動作中である場合
                If ch_Teki1_1_C_V2_Val0_0_0_active(i, j) = 1 Then
                    '背景1(密林)：RT
                    If m_Back_No = 1 Then
                        '密林(T1)のレーザースローター１，２，３
                        If (i >= 34 And i <= 36) Or (i >= 43 And i <= 47) Or i = 56 Then
                            ' The counter is advanced before any test, so a counter left at 0
                            ' reads 1 here and restarts the sweep. Within one stage the i groups
                            ' don't overlap, so each shot advances once per frame.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) += 1
                            '敵キャラクター1の画面の左半分を描画する。
                            If j >= 0 And j <= 19 Then
                                'フレームNo=01～10
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 11 Then
                                    ' For counter values 1 to 11 the heading is held at π/2. Cos
                                    ' gives about 0 and Sin gives 1, so x barely changes and y
                                    ' moves by the full dy each frame.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) = 0.5 * Math.PI
                                End If
                                'フレームNo=11～73
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 12 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 74 Then
                                    ' From counter 12 onward the heading grows by
                                    ' 0.010471975511965976 rad (0.6°) each frame.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) += 0.010471975511965976#
                                End If
                                'フレームNo=74～399
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 400 Then
                                    ' This branch uses the same step as the one above, so counters
                                    ' 12 to 400 form one steady 389-frame turn of 233.4°. At
                                    ' counter 400 the heading is about 1.5708 + 4.0736 = 5.6444
                                    ' rad.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) += 0.010471975511965976#
                                End If
                                'フレームNo=400
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 401 Then
                                    ' At counter 401 the heading is left as it is, and the counter
                                    ' drops to 0. The next frame reads 1 and snaps the heading
                                    ' back to π/2, so the cycle is 401 frames long.
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            '敵キャラクター1の画面の右半分を描画する。
                            If j >= 20 And j <= 39 Then
                                'フレームNo=01～10
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 11 Then
                                    ' The right half starts from the same π/2 heading as the left
                                    ' half, so both fans leave from one direction.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) = 0.5 * Math.PI
                                End If
                                'フレームNo=11～73
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 12 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 74 Then
                                    ' The right half subtracts where the left half adds, which
                                    ' makes the two halves mirror images. After counters 12 to 74
                                    ' (63 frames) the left heading is about 2.2305 and the right
                                    ' is about 0.9111.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) -= 0.010471975511965976#
                                End If
                                'フレームNo=74～399
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 400 Then
                                    ' By counter 400 the right heading is about 1.5708 − 4.0736 =
                                    ' −2.5028 rad. A negative angle is fine for Cos and Sin.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) -= 0.010471975511965976#
                                End If
                                'フレームNo=400
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 401 Then
                                    ' The right half resets on the same frame as the left, so the
                                    ' two halves stay in phase.
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If
                    '密林(T2)：RT
                    If m_Back_No = 2 Then
                        '密林(T2)のミサイルランチャー１，２，３～６
                        If (i >= 0 And i <= 3) Or (i >= 16 And i <= 19) Or (i >= 28 And i <= 33) Then
                            ' These three ranges give 14 enemy numbers for background 2. None of
                            ' them is 56, so no shot is advanced twice in one frame.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) += 1
                            '敵キャラクター1の画面の左半分を描画する。
                            If j >= 0 And j <= 19 Then
                                'フレームNo=01～10
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 11 Then
                                    ' Same π/2 start as in background 1.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) = 0.5 * Math.PI
                                End If
                                'フレームNo=11～73
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 12 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 74 Then
                                    ' Background 2 launchers turn by 0.012217304763960306 rad
                                    ' (0.7°) per frame, faster than background 1.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) += 0.012217304763960306#
                                End If
                                'フレームNo=74～399
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 400 Then
                                    ' Over counters 12 to 400 this adds 389 × 0.7° = 272.3°, or
                                    ' about 4.7525 rad.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) += 0.012217304763960306#
                                End If
                                'フレームNo=400
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 401 Then
                                    ' The counter wraps after 401 frames here as well.
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            '敵キャラクター1の画面の右半分を描画する。
                            If j >= 20 And j <= 39 Then
                                'フレームNo=01～10
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 11 Then
                                    ' Right half, mirrored start.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) = 0.5 * Math.PI
                                End If
                                'フレームNo=11～73
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 12 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 74 Then
                                    ' The right half turns the opposite way at the same 0.7° rate.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) -= 0.012217304763960306#
                                End If
                                'フレームNo=74～399
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 400 Then
                                    ' The right heading ends near 1.5708 − 4.7525 = −3.1817 rad at
                                    ' counter 400.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) -= 0.012217304763960306#
                                End If
                                'フレームNo=400
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 401 Then
                                    ' Wrap, same as the left half.
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                        '密林(T2)のレーザースローター４：RT
                        If i = 56 Then
                            ' In background 2, enemy 56 keeps the slower 0.6° rate of background 1
                            ' while the launchers above use 0.7°.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) += 1
                            '敵キャラクター1の画面の左半分を描画する。
                            If j >= 0 And j <= 19 Then
                                'フレームNo=01～10
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 11 Then
                                    ' Start angle π/2.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) = 0.5 * Math.PI
                                End If
                                'フレームNo=11～73
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 12 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 74 Then
                                    ' Left half adds 0.6° per frame.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) += 0.010471975511965976#
                                End If
                                'フレームNo=74～399
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 400 Then
                                    ' Continues the same turn through counter 400.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) += 0.010471975511965976#
                                End If
                                'フレームNo=400
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 401 Then
                                    ' Wrap to 0 at 401.
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            '敵キャラクター1の画面の右半分を描画する。
                            If j >= 20 And j <= 39 Then
                                'フレームNo=01～10
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 11 Then
                                    ' Right half starts at π/2.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) = 0.5 * Math.PI
                                End If
                                'フレームNo=11～73
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 12 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 74 Then
                                    ' Right half subtracts, mirroring the left.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) -= 0.010471975511965976#
                                End If
                                'フレームNo=74～399
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 400 Then
                                    ' Continues through counter 400.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) -= 0.010471975511965976#
                                End If
                                'フレームNo=400
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 401 Then
                                    ' Wrap to 0 at 401.
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If
                    '密林(T3)：RT
                    If m_Back_No = 3 Then
                        '密林(T3)のミサイルランチャー１～１３：RT
                        If i >= 13 And i <= 25 Then
                            ' Background 3 uses the 13 enemies 13 to 25. Their turning direction
                            ' is reversed compared with the other blocks.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) += 1
                            '敵キャラクター1の画面の左半分を描画する。
                            If j >= 0 And j <= 19 Then
                                'フレームNo=01～10
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 11 Then
                                    ' Start angle π/2.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) = 0.5 * Math.PI
                                End If
                                'フレームNo=11～73
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 12 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 74 Then
                                    ' Here the left half subtracts 0.7° per frame, where most
                                    ' other blocks add.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) -= 0.012217304763960306#
                                End If
                                'フレームNo=74～399
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 400 Then
                                    ' Through counter 400 the left heading falls to about −3.1817
                                    ' rad.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) -= 0.012217304763960306#
                                End If
                                'フレームNo=400
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 401 Then
                                    ' Wrap to 0 at 401.
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            '敵キャラクター1の画面の右半分を描画する。
                            If j >= 20 And j <= 39 Then
                                'フレームNo=01～10
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 11 Then
                                    ' Right half starts at π/2.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) = 0.5 * Math.PI
                                End If
                                'フレームNo=11～73
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 12 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 74 Then
                                    ' The right half adds in this block, which is the reverse of
                                    ' the left half above.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) += 0.012217304763960306#
                                End If
                                'フレームNo=74～399
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 400 Then
                                    ' Continues to about 6.3233 rad at counter 400.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) += 0.012217304763960306#
                                End If
                                'フレームNo=400
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 401 Then
                                    ' Wrap to 0 at 401.
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                        '密林(T3)のミサイルランチャー１４, ミサイルランチャー４２：RT
                        If i = 39 Or i = 56 Then
                            ' Enemies 39 and 56 in background 3 are outside the 13 to 25 range, so
                            ' they turn once per frame, and in the usual direction (left adds).
                            ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) += 1
                            '敵キャラクター1の画面の左半分を描画する。
                            If j >= 0 And j <= 19 Then
                                'フレームNo=01～10
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 11 Then
                                    ' Start angle π/2.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) = 0.5 * Math.PI
                                End If
                                'フレームNo=11～73
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 12 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 74 Then
                                    ' Left half adds 0.7° per frame.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) += 0.012217304763960306#
                                End If
                                'フレームNo=74～399
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 400 Then
                                    ' Continues through counter 400.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) += 0.012217304763960306#
                                End If
                                'フレームNo=400
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 401 Then
                                    ' Wrap to 0 at 401.
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            '敵キャラクター1の画面の右半分を描画する。
                            If j >= 20 And j <= 39 Then
                                'フレームNo=01～10
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 11 Then
                                    ' Right half starts at π/2.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) = 0.5 * Math.PI
                                End If
                                'フレームNo=11～73
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 12 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 74 Then
                                    ' Right half subtracts 0.7° per frame.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) -= 0.012217304763960306#
                                End If
                                'フレームNo=74～399
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 400 Then
                                    ' Continues through counter 400.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) -= 0.012217304763960306#
                                End If
                                'フレームNo=400
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 401 Then
                                    ' Wrap to 0 at 401.
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If
                    '密林(T4)：RT
                    If m_Back_No = 4 Then
                        '密林(T4)のレーザースローター：RT
                        If i = 56 Then
                            ' In background 4 only enemy 56 sweeps. It uses the 0.7° step here,
                            ' while it used 0.6° in backgrounds 1 and 2.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) += 1
                            '敵キャラクター1の画面の左半分を描画する。
                            If j >= 0 And j <= 19 Then
                                'フレームNo=01～10
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 11 Then
                                    ' Start angle π/2.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) = 0.5 * Math.PI
                                End If
                                'フレームNo=11～73
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 12 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 74 Then
                                    ' Left half adds 0.7° per frame.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) += 0.012217304763960306#
                                End If
                                'フレームNo=74～399
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 400 Then
                                    ' Continues through counter 400.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) += 0.012217304763960306#
                                End If
                                'フレームNo=400
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 401 Then
                                    ' Wrap to 0 at 401.
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            '敵キャラクター1の画面の右半分を描画する。
                            If j >= 20 And j <= 39 Then
                                'フレームNo=01～10
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 11 Then
                                    ' Right half starts at π/2.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) = 0.5 * Math.PI
                                End If
                                'フレームNo=11～73
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 12 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 74 Then
                                    ' Right half subtracts, mirroring the left.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) -= 0.012217304763960306#
                                End If
                                'フレームNo=74～399
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 400 Then
                                    ' Continues through counter 400.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) -= 0.012217304763960306#
                                End If
                                'フレームNo=400
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 401 Then
                                    ' Wrap to 0 at 401.
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If
                    '密林(T5)：RT
                    If m_Back_No = 5 Then
                        '密林(T5)のメーサーカレット１, ２, ３
                        If i >= 13 And i <= 15 Then
                            ' Background 5 uses enemies 13 to 15. Their two halves start 10°
                            ' either side of π/2 instead of on it.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) += 1
                            '敵キャラクター1の画面の左半分を描画する。
                            If j >= 0 And j <= 19 Then
                                'フレームNo=01～10
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 11 Then
                                    ' Left start is 1.3962634015954636 rad (80°). Cos gives about
                                    ' 0.174 and Sin about 0.985, so x drifts by 0.174 × dx per
                                    ' frame even during the hold.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) = 1.3962634015954636#
                                End If
                                'フレームNo=11～73
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 12 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 74 Then
                                    ' From its 80° start the left half turns further away from
                                    ' π/2.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) -= 0.012217304763960306#
                                End If
                                'フレームNo=74～399
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 400 Then
                                    ' The turn continues through counter 400 and ends near 80° −
                                    ' 272.3°.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) -= 0.012217304763960306#
                                End If
                                'フレームNo=400
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 401 Then
                                    ' Wrap to 0 at 401. The next frame snaps the heading back to
                                    ' 80°.
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            '敵キャラクター1の画面の右半分を描画する。
                            If j >= 20 And j <= 39 Then
                                'フレームNo=01～10
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 11 Then
                                    ' Right start is 1.7453292519943295 rad (100°), mirror of the
                                    ' left about π/2. Cos gives about −0.174, so with equal dx the
                                    ' two halves drift in opposite x directions.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) = 1.7453292519943295#
                                End If
                                'フレームNo=11～73
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 12 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 74 Then
                                    ' The right half adds, so the two halves spread apart from
                                    ' their 20° opening.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) += 0.012217304763960306#
                                End If
                                'フレームNo=74～399
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 400 Then
                                    ' Continues through counter 400.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) += 0.012217304763960306#
                                End If
                                'フレームNo=400
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 401 Then
                                    ' Wrap to 0 at 401. The next frame snaps the heading back to
                                    ' 100°.
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                        '密林(T5)のレーザースローター：RT
                        If i = 56 Then
                            ' Enemy 56 in background 5 uses the plain π/2 start with the 0.7°
                            ' step.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) += 1
                            '敵キャラクター1の画面の左半分を描画する。
                            If j >= 0 And j <= 19 Then
                                'フレームNo=01～10
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 11 Then
                                    ' Start angle π/2.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) = 0.5 * Math.PI
                                End If
                                'フレームNo=11～73
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 12 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 74 Then
                                    ' Left half adds 0.7° per frame.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) += 0.012217304763960306#
                                End If
                                'フレームNo=74～399
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 400 Then
                                    ' Continues through counter 400.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) += 0.012217304763960306#
                                End If
                                'フレームNo=400
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 401 Then
                                    ' Wrap to 0 at 401.
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            '敵キャラクター1の画面の右半分を描画する。
                            If j >= 20 And j <= 39 Then
                                'フレームNo=01～10
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 11 Then
                                    ' Right half starts at π/2.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) = 0.5 * Math.PI
                                End If
                                'フレームNo=11～73
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 12 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 74 Then
                                    ' Right half subtracts, mirroring the left.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) -= 0.012217304763960306#
                                End If
                                'フレームNo=74～399
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) <= 400 Then
                                    ' Continues through counter 400.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) -= 0.012217304763960306#
                                End If
                                'フレームNo=400
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) >= 401 Then
                                    ' Wrap to 0 at 401.
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If
#Region "敵キャラクターの種類別の記述"
                    'キャラクター１_１
                    ch_Teki1_1_C_V2_Val0_0_0_x(i, j) += ch_Teki1_1_C_V2_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_C_V2_Val0_0_0_dr(i, j))
                    ' This step runs for every active shot, including enemies that no stage list
                    ' covers, whose heading is not changed here. dx and dy scale each axis on its
                    ' own. Example: heading 2.2305 with dx = dy = 5 gives cos ≈ −0.613 and sin ≈
                    ' 0.790, so x changes by about −3.07 and y by about +3.95.
                    ch_Teki1_1_C_V2_Val0_0_0_y(i, j) += ch_Teki1_1_C_V2_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_C_V2_Val0_0_0_dr(i, j))
                    '範囲外に出たら消します。
                    If ch_Teki1_1_C_V2_Val0_0_0_x(i, j) <= -130 + WG Or ch_Teki1_1_C_V2_Val0_0_0_x(i, j) >= B270 + WG + 130 Or ch_Teki1_1_C_V2_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_C_V2_Val0_0_0_y(i, j) >= B480 + 60 Then
                        ' A shot that reaches or passes any margin (the tests use <= and >=) is
                        ' moved to x = B270 + 2550.
                        ch_Teki1_1_C_V2_Val0_0_0_x(i, j) = B270 + 2550
                        ' y is set to (B480 − 10) / 2.
                        ch_Teki1_1_C_V2_Val0_0_0_y(i, j) = (B480 - 10) / 2
                        ' The speeds are zeroed so the parked slot carries no motion.
                        ch_Teki1_1_C_V2_Val0_0_0_dx(i, j) = 0
                        ' dy is cleared together with dx.
                        ch_Teki1_1_C_V2_Val0_0_0_dy(i, j) = 0
                        ' Clearing the flag stops the loop from moving this shot on later calls.
                        ' The hit test below still runs once in this pass with the parked
                        ' coordinates.
                        ch_Teki1_1_C_V2_Val0_0_0_active(i, j) = 0
                    End If
                    '範囲内に出たら表示します。
                    If ch_Teki1_1_C_V2_Val0_0_0_x(i, j) > 0 Then
                        '味方キャラクターが動作中、又は味方キャラクターがガードでない場合に当たり判定をする。
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            '味方キャラクター1と接触した場合
                            If ch_Teki1_1_C_V2_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V2_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                ' The shot counts as a hit only if x > 0, the player gate passes,
                                ' x is within Px+20 to Px+50 and y is within Py+30 to Py+70, all
                                ' inclusive. That is a 31 by 41 box. Example: with Px = 100 and Py
                                ' = 200, a shot at (130, 250) hits and one at (151, 250) misses.
                                If ch_Teki1_1_C_V2_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V2_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ' The shot stays active and keeps moving after a hit. While it
                                    ' remains inside the box it sets the flag to 1 again on each
                                    ' frame.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
#End Region
                End If
            Next j
        Next i
    End Sub
#End Region
End Class
