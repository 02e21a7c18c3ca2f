' Advances one tick of a two-dimensional table of projectiles, indexed by row i and slot j, for
' which the active flag is 1. The value of m_Back_No picks which rows get their heading steered
' over time. Every active projectile, steered or not, then moves along its heading. It is
' deactivated once it leaves the play bounds, and otherwise it is tested against a rectangle
' around ch_Jiki1_1_Px/Py. The only outward effect of a hit is that ch_Jiki1_1_BonBon is set to 1,
' so any caller that reacts to a hit must read that flag after this sub returns.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    '変数定義 vb.netで使い方がおかしい、マルチスレッドだから？

    Private Sub MoveTeki1_1_BW_V2_Val1_0_0() 'r60 A2
        Dim i, j As Integer

        ' Rows i and slots j are walked in full on every call. The m_Back_No branches below then
        ' single out rows by index, so changing a row range changes which projectiles curve in
        ' that mode.
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_BW_V2_Val1_0_0_MAX '40Hz1回動き
                ' Inactive entries are skipped entirely, so they are neither moved nor hit-tested.
                If ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 1 Then

                    ' Under each m_Back_No value, only the listed rows get the drt timer and a
                    ' steered dr. Rows that are not listed, and any m_Back_No outside 1 to 5, keep
                    ' their current dr and travel in a straight line.
                    If m_Back_No = 1 Then '早回転
                        If (i >= 43 And i <= 47) Or i = 56 Then
                            ' drt counts ticks within one 301-tick cycle. Ticks 1 to 3 set the
                            ' start heading, ticks 4 to 23 turn sharply and ticks 24 to 300 turn
                            ' slowly. Tick 301 leaves the heading unchanged and zeroes drt, so the
                            ' next tick restarts at 1.
                            ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) += 1
                            ' Slots 0 to 19 and 20 to 39 curve as mirror images around 270
                            ' degrees. Slots above 39 still have drt advanced, but their heading
                            ' is never changed here.
                            If j >= 0 And j <= 19 Then
                                ' Trace for slot 5: dr is 250 degrees at ticks 1 to 3. Twenty
                                ' ticks at minus 8 degrees give 90 degrees by tick 23. Then 277
                                ' ticks at minus 0.9 degrees reach about minus 159.3 degrees by
                                ' tick 300.
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) = 250 * PI / 180
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) -= (8 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) -= (0.9 * PI / 180)
                                ' The reset test comes after the three range tests, so tick 301
                                ' matches none of them. A later reset test would not change this,
                                ' but moving it earlier would skip the 301 tick.
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) = 0
                            ElseIf j >= 20 And j <= 39 Then
                                ' Mirror trace for slot 25: 290 degrees plus 160 degrees gives 450
                                ' degrees, which is the same direction as 90 degrees. The slow
                                ' phase then adds about 249.3 degrees. Cos and Sin accept headings
                                ' beyond 360 degrees, so dr is never wrapped.
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) = 290 * PI / 180
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) += (8 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) += (0.9 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) = 0
                            End If
                        End If
                    ElseIf m_Back_No = 2 Then '広い螺旋
                        If (i >= 28 And i <= 33) Or i = 56 Then
                            ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) = 250 * PI / 180
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) -= (8 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) -= (0.9 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) = 0
                            ElseIf j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) = 290 * PI / 180
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) += (8 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) += (0.9 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) = 0
                            End If
                        End If
                    ElseIf m_Back_No = 3 Then '狭い螺旋
                        If (i >= 20 And i <= 25) Or i = 39 Or i = 56 Then
                            ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) = 250 * PI / 180
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) -= (8 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) -= (0.9 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) = 0
                            ElseIf j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) = 290 * PI / 180
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) += (8 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) += (0.9 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) = 0
                            End If
                        End If
                    ElseIf m_Back_No = 4 Then 'ば～んぼん＞ドーナツ
                        ' Mode 4 steers three groups separately. Rows 28 to 31 use the standard
                        ' pattern, rows 32 to 39 use a per-row start offset and row 56 uses its
                        ' own faster pattern. The ranges do not overlap, so each row's drt
                        ' advances once per tick.
                        If i >= 28 And i <= 31 Then
                            ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) = 250 * PI / 180
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) -= (8 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) -= (0.9 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) = 0
                            ElseIf j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) = 290 * PI / 180
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) += (8 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) += (0.9 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) = 0
                            End If
                        End If
                        If i >= 32 And i <= 39 Then
                            ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                ' The start heading is shifted by 1.5 degrees per unit of
                                ' ch_Teki1_1_Rt1_10(i). If that value were 10, slots 0 to 19 would
                                ' start at 265 degrees instead of 250. The later turning steps are
                                ' unchanged, so the whole arc is rotated by the same amount.
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) = (250 + 1.5 * ch_Teki1_1_Rt1_10(i)) * PI / 180
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) -= (8 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) -= (0.9 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) = 0
                            ElseIf j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) = (290 + 1.5 * ch_Teki1_1_Rt1_10(i)) * PI / 180
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) += (8 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) += (0.9 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) = 0
                            End If
                        End If
                        If i = 56 Then
                            ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                ' Row 56 here starts further from 270 degrees and turns 10 degrees
                                ' a tick for 13 ticks, from drt 4 to 16. Slot 0 therefore goes
                                ' from 220 degrees to 90 degrees, and slot 20 goes from 320 to 450
                                ' degrees, which again points at 90 degrees. The slow 0.9-degree
                                ' phase then runs from tick 17 to 300.
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) = 220 * PI / 180
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 16 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) -= (10 / 180 * PI)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 17 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) -= (0.9 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) = 0
                            ElseIf j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) = 320 * PI / 180
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 16 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) += (10 / 180 * PI)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 17 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) += (0.9 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) = 0
                            End If
                        End If
                    ElseIf m_Back_No = 5 Then 'ちょん＞ブーメラン
                        ' Mode 5 steers the widest set of rows, in three separate ranges plus row
                        ' 56, all with the standard 250/290-degree pattern.
                        If (i >= 13 And i <= 15) Or (i >= 26 And i <= 35) Or (i >= 44 And i <= 47) Or i = 56 Then
                            ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) = 250 * PI / 180
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) -= (8 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) -= (0.9 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) = 0
                            ElseIf j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) = 290 * PI / 180
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) += (8 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j) += (0.9 * PI / 180)
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If

                    ' dr is in radians, so every degree constant above is multiplied by PI / 180.
                    ' dx and dy scale the cosine and sine separately and act as per-axis speeds,
                    ' not as a velocity vector.
                    ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) += ch_Teki1_1_BW_V2_Val1_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j)) '+Rnd()は楕円になる
                    ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) += ch_Teki1_1_BW_V2_Val1_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_BW_V2_Val1_0_0_dr(i, j))
                    ' The bounds are inclusive and extend 330 units past each side horizontally,
                    ' offset by WG, and 60 units above and below vertically. An entry exactly on
                    ' an edge is removed.
                    If ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) <= -330 + WG Or ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) >= B270 + WG + 330 Or ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) <= -60 Or ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) >= B480 + 60 Then
                        ' A removed entry is parked at a fixed far-right position with zero speed,
                        ' and its active flag is cleared. It is then skipped from the next call on
                        ' until something reactivates it.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) = B270 + 2550
                        ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(i, j) = 0
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(i, j) = 0
                        ch_Teki1_1_BW_V2_Val1_0_0_active(i, j) = 0
                    End If

                    ' The hit test runs only for positive x, so entries at or left of x = 0 can
                    ' never register a hit.
                    If ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) > 0 Then '判定
                        ' The test runs when ch_Jiki1_1_Active is 1 or when ch_Jiki1_1_BonBon is
                        ' still 0. A hit only sets BonBon and never clears it, so later hits in
                        ' the same call change nothing.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then '活性ですでにばくはつしてるなら検討不要18.11.10
                            ' The hit box is inclusive, 30 units wide and 40 tall, measured from
                            ' ch_Jiki1_1_Px/Py. For example, with Px = 100 and Py = 200, a hit
                            ' needs x from 120 to 150 and y from 230 to 270.
                            If ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_V2_Val1_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_V2_Val1_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next j
        Next i

    End Sub

End Class
