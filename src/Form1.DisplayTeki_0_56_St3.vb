' Paints the enemy slots held in the shared ch_Teki1_1_* arrays onto a bitmap the caller supplies,
' and only while m_Back_No is 3. Each slot index picks which set of Pic* images is stacked for it,
' placed by offsets from that slot's Px/Py and spread by its Rt1_2, Rt1_3 and Rt1_4 values. Parts
' that stay upright go through one shared Graphics. Each tilting group gets its own Graphics and
' Matrix, turned by 1.5 times Rt1_10 about the centre of a part, and both are disposed before the
' next group. For a slot, the Teki1_1_Kaihei* helpers run before its draws, later draws cover
' earlier ones, and slots with a positive BonBon go to Ptn_ch_Teki1_1_BonBon_Cnt instead of being
' drawn.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region "Windows コード"


#End Region

#Region "DisplayTeki_0"
#Region "DisplayTeki_0_56"
    ''' <summary>
    ''' CanvasWork is drawn on in place and nothing is returned. The caller keeps ownership of the
    ''' bitmap: only the Graphics objects made here are disposed.
    ''' </summary>
    Private Sub DisplayTeki_0_56_St3(ByVal CanvasWork As Bitmap)
        ' g keeps the identity transform for the whole call, so every part drawn through it lands
        ' at exactly the rectangle computed. It is created even when m_Back_No is not 3 and is
        ' disposed at the end either way.
        Dim g As Graphics = Graphics.FromImage(CanvasWork)
        '=================================================
        '　コマンド面５　
        '=================================================
        Dim Index1%
        ' For any other value of m_Back_No the method draws nothing.
        If m_Back_No = 3 Then
            ' The bounds are inclusive, so 57 slots (0 through 56) are read, and each ch_Teki1_1_*
            ' array must have at least 57 elements.
            For Index1 = 0 To 56
                ' The slot must equal exactly 1; any other value skips the slot, including any
                ' BonBon handling.
                If ch_Teki1_1_Active(Index1) = 1 Then
                    ' A BonBon of 0 draws the slot's parts, and a positive BonBon goes to the
                    ' handler after this block. A negative value gets neither.
                    If ch_Teki1_1_BonBon(Index1) = 0 Then
                        '------------------------------------------------------------------------------------
                        '------------------------- 後ろのオブジェクト ----------------------------------
                        If Index1 >= 0 And Index1 <= 9 Or Index1 >= 26 And Index1 <= 29 Then
                            ' This branch is reached for slots 0–9 and 26–29, because And binds
                            ' tighter than Or in the condition above. The helpers run before any
                            ' rectangle for the slot is computed, so values they set for this
                            ' frame are already in place.
                            Teki1_1_Kaihei9_10(Index1)
                            ' Drawn through g before the rotated group, so it stays upright behind
                            ' the tilting parts. It spans Px-25 to Px+55 across and Py-57 to Py+79
                            ' down.
                            g.DrawImage(PicSt3_Szak6_Hou0_0.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25, ch_Teki1_1_Py(Index1) - 25 - 32, 80, 136))
                            '↓回転
                            Dim my_matrix As New System.Drawing.Drawing2D.Matrix()
                            Dim x_my_graphics2 As System.Drawing.Graphics
                            ' The trailing ! makes this a Single. Each unit of Rt1_10 adds 1.5
                            ' degrees, so Rt1_10 = 10 gives 15 degrees. With the GDI+ y axis
                            ' pointing down, positive angles turn clockwise on screen.
                            Dim Angle9! = 1.5 * ch_Teki1_1_Rt1_10(Index1)
                            ' Px+15, Py+15 is the centre of the 80x80 body drawn at Px-25, Py-25,
                            ' so the body turns on its own centre rather than on its corner.
                            my_matrix.RotateAt(Angle9, New Point(ch_Teki1_1_Px(Index1) + 15, ch_Teki1_1_Py(Index1) + 15))
                            x_my_graphics2 = System.Drawing.Graphics.FromImage(CanvasWork)
                            ' The rotation is set only on this Graphics object. Every other draw
                            ' goes through g, which keeps the identity transform, so the rotation
                            ' never carries over to unrotated parts.
                            x_my_graphics2.Transform = my_matrix
                            'ジェットゲージ
                            '本体下
                            x_my_graphics2.DrawImage(PicSzak5_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(Index1) + 5, ch_Teki1_1_Py(Index1) - 25 + 24 - (9 * ch_Teki1_1_BkfCnt1_1(Index1))), New Size(20, 9 * ch_Teki1_1_BkfCnt1_1(Index1))), New Rectangle(New Point(0, 0), New Size(20, 68)), GraphicsUnit.Pixel)
                            ' The body goes over the gauge strip drawn just before it. That
                            ' strip's top is Py-1-9*BkfCnt1_1 and its height is 9*BkfCnt1_1, so
                            ' its bottom stays at Py-1 and it grows upward. For example, a count
                            ' of 4 gives top Py-37 and height 36. The full 20x68 source is
                            ' stretched into that height.
                            x_my_graphics2.DrawImage(PicSt3_Szak6_Hou0_1.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25, ch_Teki1_1_Py(Index1) - 25, 80, 80))
                            ' Only inside this vertical band is the exhaust piece shifted by a
                            ' random amount each frame. Outside it, the piece sits at its fixed
                            ' offset.
                            If ch_Teki1_1_Py(Index1) >= 80 And ch_Teki1_1_Py(Index1) <= B480 - 100 Then
                                ' The rest position is Py+42. Rnd.Next(12) lifts it by 0 to 11
                                ' pixels when Rnd is a System.Random, so the piece jitters from
                                ' frame to frame. It is drawn in the rotated frame, so it tilts
                                ' with the body.
                                x_my_graphics2.DrawImage(PicSt3_Szak6_Hou0_2.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 4, ch_Teki1_1_Py(Index1) - 25 + 67 - Rnd.Next(12), 38, 86))
                            Else
                                x_my_graphics2.DrawImage(PicSt3_Szak6_Hou0_2.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 4, ch_Teki1_1_Py(Index1) - 25 + 67, 38, 86))
                            End If
                            ' Both the per-group Graphics and its Matrix are released here. A
                            ' fresh pair is built for each rotated group below.
                            x_my_graphics2.Dispose()
                            my_matrix.Dispose()
                        End If
                        '------------------------- 背面パーツ左右11バー ----------------------------------
                        If Index1 >= 10 And Index1 <= 25 Then
                            ' Slots 10–25 take this branch. The two ranges inside it are disjoint,
                            ' so each slot calls exactly one of Teki1_1_Kaihei2_4 or
                            ' Teki1_1_Kaihei2_6, and then Teki1_1_Kaihei9_10, all before any of
                            ' the slot's draws.
                            If Index1 >= 10 And Index1 <= 19 Then
                                Teki1_1_Kaihei2_4(Index1)
                            End If
                            If Index1 >= 20 And Index1 <= 25 Then
                                Teki1_1_Kaihei2_6(Index1)
                            End If
                            Teki1_1_Kaihei9_10(Index1)
                            ' Only slots 13–25 get the pair of bars. The left bar's X is
                            ' Px-105-1.4*Rt1_2 and the right bar's X is Px+15+1.4*Rt1_2, so they
                            ' sit mirrored about Px+15 and each moves 1.4 px outward per unit. The
                            ' Double products become Integer for Rectangle, which in Visual Basic
                            ' rounds to nearest with ties to even. Both bars drop 2 px per unit of
                            ' Rt1_3 from Py+47.
                            If Index1 >= 13 And Index1 <= 25 Then
                                'バー
                                g.DrawImage(PicSt3_Bzak0_1.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 45 - 60 - (1.4 * ch_Teki1_1_Rt1_2(Index1)), ch_Teki1_1_Py(Index1) - 25 + 44 + 19 + 29 - 20 + (2 * ch_Teki1_1_Rt1_3(Index1)), 120, 40))
                                g.DrawImage(PicSt3_Bzak0_2.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 45 + 60 + (1.4 * ch_Teki1_1_Rt1_2(Index1)), ch_Teki1_1_Py(Index1) - 25 + 44 + 19 + 29 - 20 + (2 * ch_Teki1_1_Rt1_3(Index1)), 120, 40))
                            End If
                            ' The two outer rectangles move apart by 0.5*Rt1_2 each. With banker's
                            ' rounding, Rt1_2 = 3 gives 1.5, which becomes 2, while Rt1_2 = 5
                            ' gives 2.5, which also becomes 2.
                            g.DrawImage(PicSt3_Bzak0_0.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 10 - 25 - (0.5 * ch_Teki1_1_Rt1_2(Index1)), ch_Teki1_1_Py(Index1) - 25 + 44 + 19, 50, 50)) '後ろの長方形
                            g.DrawImage(PicSt3_Bzak0_0.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 10 + 25 + (0.5 * ch_Teki1_1_Rt1_2(Index1)), ch_Teki1_1_Py(Index1) - 25 + 44 + 19, 50, 50)) '後ろの長方形
                            ' The middle rectangle does not move with Rt1_2. It is drawn after the
                            ' outer two and 19 px higher, so it overlaps them.
                            g.DrawImage(PicSt3_Bzak0_0.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 10, ch_Teki1_1_Py(Index1) - 25 + 44, 50, 50)) '後ろの長方形
                            '肩2珠
                            If Index1 >= 13 And Index1 <= 25 Then
                                '二本指
                                g.DrawImage(PicSt3_Bzak0_3.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 20 - 35 - (0.9 * ch_Teki1_1_Rt1_2(Index1)), ch_Teki1_1_Py(Index1) - 25 + 44 + 19 + 29 - 16 - 50 + (5 * ch_Teki1_1_Rt1_3(Index1)), 70, 200))
                                ' This pair follows the same mirrored pattern but spreads by 0.9
                                ' per unit of Rt1_2. It drops 5 px per unit of Rt1_3, more than
                                ' the bars, so it moves faster under the same Rt1_3.
                                g.DrawImage(PicSt3_Bzak0_3.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 20 + 35 + (0.9 * ch_Teki1_1_Rt1_2(Index1)), ch_Teki1_1_Py(Index1) - 25 + 44 + 19 + 29 - 16 - 50 + (5 * ch_Teki1_1_Rt1_3(Index1)), 70, 200))
                            End If
                            'ＫＭＷの左右を繋ぐ背面部分
                            g.DrawImage(PicSzak6.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25, ch_Teki1_1_Py(Index1) - 25, 80, 80))
                            '左製品パーツ背部縦バー
                            g.DrawImage(PicSt3_Bzak0_0_0_Bkf00.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25 - 40 - ch_Teki1_1_Rt1_2(Index1) + 36 + 26, ch_Teki1_1_Py(Index1) - 25 - 27 + 8 - (8 * ch_Teki1_1_BkfCnt1_1(Index1)), 8, 8 * ch_Teki1_1_BkfCnt1_1(Index1)))
                            ' The left side part's frame starts at Px-65-Rt1_2, moving 1 px out
                            ' per unit. The 8-px strip just before it sits 62 px into that frame.
                            ' Its bottom stays at Py-44 while its height grows by 8 px per
                            ' BkfCnt1_1, and this draw then covers part of it.
                            g.DrawImage(PicSzak6.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25 - 40 - ch_Teki1_1_Rt1_2(Index1), ch_Teki1_1_Py(Index1) - 25 - 27, 80, 80))
                            '右製品パーツ背部縦バー
                            g.DrawImage(PicSt3_Bzak0_0_0_Bkf00.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25 + 40 + ch_Teki1_1_Rt1_2(Index1) + 36 - 26, ch_Teki1_1_Py(Index1) - 25 - 27 + 8 - (8 * ch_Teki1_1_BkfCnt1_1(Index1)), 8, 8 * ch_Teki1_1_BkfCnt1_1(Index1)))
                            ' This mirrors the left side part, with its frame at Px+15+Rt1_2. Its
                            ' strip sits 10 px into the frame, so the two strips are not placed
                            ' symmetrically inside their frames.
                            g.DrawImage(PicSzak6.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25 + 40 + ch_Teki1_1_Rt1_2(Index1), ch_Teki1_1_Py(Index1) - 25 - 27, 80, 80))
                            ''左の武器の上のでっぱり
                            If Index1 >= 20 And Index1 <= 25 Then
                                ' This block is drawn only for slots 20–25. The left protrusion's
                                ' X works out to Px-105-Rt1_2-3.8*Rt1_3-Rt1_4 and its top to
                                ' Py-158. For example, Rt1_2 = 10, Rt1_3 = 5 and Rt1_4 = 0 put it
                                ' at Px-134. Rt1_4 moves only these protrusions and no other part.
                                g.DrawImage(PicSt3_Bzak0_8.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 19 - 34 - ch_Teki1_1_Rt1_2(Index1) - (3.8 * ch_Teki1_1_Rt1_3(Index1)) - 13 - 39 - ch_Teki1_1_Rt1_4(Index1), ch_Teki1_1_Py(Index1) - 25 - 27 - 43 + 30 - 93, 68, 154))
                                ''右の武器の上のでっぱり
                                g.DrawImage(PicSt3_Bzak0_9.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 19 + 34 + ch_Teki1_1_Rt1_2(Index1) + (3.8 * ch_Teki1_1_Rt1_3(Index1)) + 13 + 39 + ch_Teki1_1_Rt1_4(Index1), ch_Teki1_1_Py(Index1) - 25 - 27 - 43 + 30 - 93, 68, 154))
                                ''左の付け根四角
                                g.DrawImage(PicSt3_Bzak0_6.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 65 - 80 - ch_Teki1_1_Rt1_2(Index1) - (3.8 * ch_Teki1_1_Rt1_3(Index1)) - 13, ch_Teki1_1_Py(Index1) - 25 - 27 - 43 + 30, 160, 80))
                                ''右の付け根四角
                                g.DrawImage(PicSt3_Bzak0_7.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 65 + 80 + ch_Teki1_1_Rt1_2(Index1) + (3.8 * ch_Teki1_1_Rt1_3(Index1)) + 13, ch_Teki1_1_Py(Index1) - 25 - 27 - 43 + 30, 160, 80))
                            End If
                            '左の四角
                            g.DrawImage(PicSt3_Bzak0_4_Bkf00.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25 - 40 - ch_Teki1_1_Rt1_2(Index1) - (3.8 * ch_Teki1_1_Rt1_3(Index1)) + 6 + 34 - (3.4 * ch_Teki1_1_BkfCnt1_1(Index1)), ch_Teki1_1_Py(Index1) - 25 - 27 - 43 + 57 - (21 * ch_Teki1_1_BkfCnt1_1(Index1)), 6.8 * ch_Teki1_1_BkfCnt1_1(Index1), 21 * ch_Teki1_1_BkfCnt1_1(Index1)))
                            ' The gauge drawn before this is centred on this 80-px square's
                            ' middle, X+40, because its left edge is X+40-3.4*BkfCnt1_1 and its
                            ' width is 6.8*BkfCnt1_1. Its bottom stays at Py-38. For example, a
                            ' count of 5 gives a 34x105 strip starting at X+23.
                            g.DrawImage(PicSt3_Bzak0_4.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25 - 40 - ch_Teki1_1_Rt1_2(Index1) - (3.8 * ch_Teki1_1_Rt1_3(Index1)), ch_Teki1_1_Py(Index1) - 25 - 27 - 43, 80, 160))
                            '右の四角
                            g.DrawImage(PicSt3_Bzak0_4_Bkf00.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25 + 40 + ch_Teki1_1_Rt1_2(Index1) + (3.8 * ch_Teki1_1_Rt1_3(Index1)) + 6 + 34 - (3.4 * ch_Teki1_1_BkfCnt1_1(Index1)), ch_Teki1_1_Py(Index1) - 25 - 27 - 43 + 57 - (21 * ch_Teki1_1_BkfCnt1_1(Index1)), 6.8 * ch_Teki1_1_BkfCnt1_1(Index1), 21 * ch_Teki1_1_BkfCnt1_1(Index1)))
                            ' Mirror of the left square. Rt1_2 and 3.8*Rt1_3 are added here
                            ' instead of subtracted, and the gauge in front of it uses the same
                            ' centring.
                            g.DrawImage(PicSt3_Bzak0_4.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25 + 40 + ch_Teki1_1_Rt1_2(Index1) + (3.8 * ch_Teki1_1_Rt1_3(Index1)), ch_Teki1_1_Py(Index1) - 25 - 27 - 43, 80, 160))
                            ' Slots 16–25 also get the J-shaped pieces. Each is 90x200 and starts
                            ' at Py-231. Its gauge is centred at the piece's X+45, width 7 px per
                            ' BkfCnt1_1, with the bottom held at Py-144.
                            If Index1 >= 16 And Index1 <= 25 Then
                                '左の下※はＪ字のごとく曲がった四角
                                g.DrawImage(PicSt3_Bzak0_5_Bkf00.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 30 - 45 - (0.5 * ch_Teki1_1_Rt1_3(Index1)) + 10 + 35 - (3.5 * ch_Teki1_1_BkfCnt1_1(Index1)), ch_Teki1_1_Py(Index1) - 25 - 27 - 43 - 136 + 87 - (20 * ch_Teki1_1_BkfCnt1_1(Index1)), 7 * ch_Teki1_1_BkfCnt1_1(Index1), 20 * ch_Teki1_1_BkfCnt1_1(Index1)))
                                ' The J pieces spread by only 0.5*Rt1_3 and ignore Rt1_2, unlike
                                ' the squares beside them.
                                g.DrawImage(PicSt3_Bzak0_5.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 30 - 45 - (0.5 * ch_Teki1_1_Rt1_3(Index1)), ch_Teki1_1_Py(Index1) - 25 - 27 - 43 - 136, 90, 200))
                                '右の下※はＪ字のごとく曲がった四角
                                g.DrawImage(PicSt3_Bzak0_5_Bkf00.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 30 + 45 + (0.5 * ch_Teki1_1_Rt1_3(Index1)) + 10 + 35 - (3.5 * ch_Teki1_1_BkfCnt1_1(Index1)), ch_Teki1_1_Py(Index1) - 25 - 27 - 43 - 136 + 87 - (20 * ch_Teki1_1_BkfCnt1_1(Index1)), 7 * ch_Teki1_1_BkfCnt1_1(Index1), 20 * ch_Teki1_1_BkfCnt1_1(Index1)))
                                ' Mirror of the left J piece about the same centre line.
                                g.DrawImage(PicSt3_Bzak0_5.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 30 + 45 + (0.5 * ch_Teki1_1_Rt1_3(Index1)), ch_Teki1_1_Py(Index1) - 25 - 27 - 43 - 136, 90, 200))
                            End If
                            'Ｊ字左の上
                            Dim my_matrix As New System.Drawing.Drawing2D.Matrix()
                            Dim x_my_graphics2 As System.Drawing.Graphics
                            Dim Angle9! = 1.5 * ch_Teki1_1_Rt1_10(Index1)
                            ' The pivot is the left square's X+40 and Py-55, which is the centre
                            ' of the 40x70 piece drawn next. That piece therefore turns in place
                            ' above the left square.
                            my_matrix.RotateAt(Angle9, New Point(ch_Teki1_1_Px(Index1) - 25 - 40 - ch_Teki1_1_Rt1_2(Index1) - (3.8 * ch_Teki1_1_Rt1_3(Index1)) + 20 + 20, ch_Teki1_1_Py(Index1) - 25 - 27 - 43 + 5 + 35))
                            x_my_graphics2 = System.Drawing.Graphics.FromImage(CanvasWork)
                            x_my_graphics2.Transform = my_matrix
                            '↑回転
                            x_my_graphics2.DrawImage(PicSt3_Bzak0_12.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25 - 40 - ch_Teki1_1_Rt1_2(Index1) - (3.8 * ch_Teki1_1_Rt1_3(Index1)) + 20, ch_Teki1_1_Py(Index1) - 25 - 27 - 43 + 5, 40, 70))
                            ' Same vertical band test as the body exhaust, so every jittering part
                            ' of a slot switches on and off together.
                            If ch_Teki1_1_Py(Index1) >= 80 And ch_Teki1_1_Py(Index1) <= B480 - 100 Then
                                ' The 12x38 nozzle sits 14 px into the 40-px piece, which centres
                                ' it horizontally, and 52 px down before the jitter is subtracted.
                                x_my_graphics2.DrawImage(PicSt3_Bzak0_13.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25 - 40 - ch_Teki1_1_Rt1_2(Index1) - (3.8 * ch_Teki1_1_Rt1_3(Index1)) + 20 + 14, ch_Teki1_1_Py(Index1) - 25 - 27 - 43 + 5 + 52 - Rnd.Next(12), 12, 38))
                            Else
                                x_my_graphics2.DrawImage(PicSt3_Bzak0_13.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25 - 40 - ch_Teki1_1_Rt1_2(Index1) - (3.8 * ch_Teki1_1_Rt1_3(Index1)) + 20 + 14, ch_Teki1_1_Py(Index1) - 25 - 27 - 43 + 5 + 52, 12, 38))
                            End If
                            ' Dispose before building the right-hand group so only one extra
                            ' Graphics is open at a time.
                            x_my_graphics2.Dispose()
                            my_matrix.Dispose()
                            'Ｊ字右の上
                            Dim my_matrix2 As New System.Drawing.Drawing2D.Matrix()
                            Dim x_my_graphics21 As System.Drawing.Graphics
                            ' The negated angle turns the right piece the opposite way, so the
                            ' pair stays mirror-symmetric at every Rt1_10.
                            Dim Angle10! = -1.5 * ch_Teki1_1_Rt1_10(Index1)
                            ' The pivot is the centre of the right 40x70 piece, X+40 and Py-55,
                            ' matching the left one.
                            my_matrix2.RotateAt(Angle10, New Point(ch_Teki1_1_Px(Index1) - 25 + 40 + ch_Teki1_1_Rt1_2(Index1) + (3.8 * ch_Teki1_1_Rt1_3(Index1)) + 20 + 20, ch_Teki1_1_Py(Index1) - 25 - 27 - 43 + 5 + 35))
                            x_my_graphics21 = System.Drawing.Graphics.FromImage(CanvasWork)
                            x_my_graphics21.Transform = my_matrix2
                            '↑回転
                            x_my_graphics21.DrawImage(PicSt3_Bzak0_12.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25 + 40 + ch_Teki1_1_Rt1_2(Index1) + (3.8 * ch_Teki1_1_Rt1_3(Index1)) + 20, ch_Teki1_1_Py(Index1) - 25 - 27 - 43 + 5, 40, 70))
                            If ch_Teki1_1_Py(Index1) >= 80 And ch_Teki1_1_Py(Index1) <= B480 - 100 Then
                                x_my_graphics21.DrawImage(PicSt3_Bzak0_13.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25 + 40 + ch_Teki1_1_Rt1_2(Index1) + (3.8 * ch_Teki1_1_Rt1_3(Index1)) + 20 + 14, ch_Teki1_1_Py(Index1) - 25 - 27 - 43 + 5 + 52 - Rnd.Next(12), 12, 38))
                            Else
                                x_my_graphics21.DrawImage(PicSt3_Bzak0_13.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25 + 40 + ch_Teki1_1_Rt1_2(Index1) + (3.8 * ch_Teki1_1_Rt1_3(Index1)) + 20 + 14, ch_Teki1_1_Py(Index1) - 25 - 27 - 43 + 5 + 52, 12, 38))
                            End If
                            x_my_graphics21.Dispose()
                            my_matrix2.Dispose()
                            '右ボムカバー
                            Dim my_matrix3 As New System.Drawing.Drawing2D.Matrix()
                            Dim x_my_graphics3 As System.Drawing.Graphics
                            ' Same angle and sign as the body, so the cover turns together with
                            ' it.
                            Dim Angle8! = 1.5 * ch_Teki1_1_Rt1_10(Index1)
                            ' Px+15, Py+15 is also the centre of the 100x90 cover drawn at Px-35,
                            ' Py-30. The cover shares the body's pivot.
                            my_matrix3.RotateAt(Angle8, New Point(ch_Teki1_1_Px(Index1) - 35 + 50, ch_Teki1_1_Py(Index1) - 25 - 5 + 45))
                            x_my_graphics3 = System.Drawing.Graphics.FromImage(CanvasWork)
                            x_my_graphics3.Transform = my_matrix3
                            ' The gauge's bottom stays at Py+4 and it grows upward 6 px per
                            ' BkfCnt1_1. It is drawn before the cover so the cover overlaps it.
                            x_my_graphics3.DrawImage(PicSt3_Bzak0_10_Bkf00.Image, New Rectangle(ch_Teki1_1_Px(Index1) + 6, ch_Teki1_1_Py(Index1) - 25 - 5 + 34 - (6 * ch_Teki1_1_BkfCnt1_1(Index1)), 18, 6 * ch_Teki1_1_BkfCnt1_1(Index1)))
                            x_my_graphics3.DrawImage(PicSt3_Bzak0_10.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 35, ch_Teki1_1_Py(Index1) - 25 - 5, 100, 90))
                            If ch_Teki1_1_Py(Index1) >= 80 And ch_Teki1_1_Py(Index1) <= B480 - 100 Then
                                x_my_graphics3.DrawImage(PicSt3_Bzak0_11.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 15, ch_Teki1_1_Py(Index1) - 25 - 5 + 62 - Rnd.Next(12), 60, 96))
                            Else
                                x_my_graphics3.DrawImage(PicSt3_Bzak0_11.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 15, ch_Teki1_1_Py(Index1) - 25 - 5 + 62, 60, 96))
                            End If
                            x_my_graphics3.Dispose()
                            my_matrix3.Dispose()
                        End If
                        '------------------------- 背面パーツ左右４バー下配置えび拡張付き ----------------------------------
                        If Index1 >= 30 And Index1 <= 35 Then
                            ' Slots 30–35 run Teki1_1_Kaihei2_4 and Teki1_1_Kaihei9_10 before
                            ' drawing. Slots 36–38 below draw the same rotated body but call no
                            ' helpers and have no extensions.
                            Teki1_1_Kaihei2_4(Index1)
                            Teki1_1_Kaihei9_10(Index1)
                            '.DrawImageのDrawImage(Image, X座標, Y座標, Image幅, Image高さ)
                            '↓バーの拡張部分
                            g.DrawImage(PicSt3_Szak4_Hou0_1.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 10 - 25 - (0.3 * ch_Teki1_1_Rt1_3(Index1)), ch_Teki1_1_Py(Index1) - 25 + 41, 50, 80))
                            ' The lower pair at Py+16 spreads by 0.3 per unit of Rt1_3. The upper
                            ' pair at Py-72 spreads by 0.6 per unit of Rt1_2. All four stay
                            ' upright through g.
                            g.DrawImage(PicSt3_Szak4_Hou0_1.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 10 + 25 + (0.3 * ch_Teki1_1_Rt1_3(Index1)), ch_Teki1_1_Py(Index1) - 25 + 41, 50, 80))
                            g.DrawImage(PicSt3_Szak4_Hou0_2.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 10 - 25 - (0.6 * ch_Teki1_1_Rt1_2(Index1)), ch_Teki1_1_Py(Index1) - 25 - 47, 50, 80))
                            g.DrawImage(PicSt3_Szak4_Hou0_2.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 10 + 25 + (0.6 * ch_Teki1_1_Rt1_2(Index1)), ch_Teki1_1_Py(Index1) - 25 - 47, 50, 80))
                            'ジェットゲージ
                            Dim my_matrix As New System.Drawing.Drawing2D.Matrix()
                            Dim x_my_graphics As System.Drawing.Graphics
                            Dim Angle9! = 1.5 * ch_Teki1_1_Rt1_10(Index1)
                            ' The pivot is the centre of the 80x80 body drawn at Px-25, Py-25, as
                            ' in the first branch.
                            my_matrix.RotateAt(Angle9, New Point(ch_Teki1_1_Px(Index1) + 15, ch_Teki1_1_Py(Index1) + 15))
                            x_my_graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            x_my_graphics.Transform = my_matrix
                            ' The gauge's bottom stays at Py-14 and it grows upward 7 px per
                            ' BkfCnt1_1. The body drawn next covers its lower part.
                            x_my_graphics.DrawImage(PicSt3_Szak4_Hou0_3_Bkf00.Image, New Rectangle(ch_Teki1_1_Px(Index1) + 8, ch_Teki1_1_Py(Index1) - 25 + 11 - (7 * ch_Teki1_1_BkfCnt1_1(Index1)), 14, 7 * ch_Teki1_1_BkfCnt1_1(Index1)))
                            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                            x_my_graphics.DrawImage(PicSzak4.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25, ch_Teki1_1_Py(Index1) - 25, 80, 80))
                            ' The jitter applies only inside the band. Below or above it, the
                            ' exhaust stays at Py+47.
                            If ch_Teki1_1_Py(Index1) >= 80 And ch_Teki1_1_Py(Index1) <= B480 - 100 Then
                                x_my_graphics.DrawImage(PicSt3_Szak4_Hou0_4.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 3, ch_Teki1_1_Py(Index1) - 25 + 72 - Rnd.Next(12), 36, 76))
                            Else
                                x_my_graphics.DrawImage(PicSt3_Szak4_Hou0_4.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 3, ch_Teki1_1_Py(Index1) - 25 + 72, 36, 76))
                            End If
                            ' Released once per slot in this range, so with six active slots six
                            ' Graphics and Matrix pairs are created and freed in one call.
                            x_my_graphics.Dispose()
                            my_matrix.Dispose()
                        End If
                        '------------------------- 背面パーツ左右４バー下配置えび拡張付き ----------------------------------
                        If Index1 >= 36 And Index1 <= 38 Then
                            'ジェットゲージ
                            Dim my_matrix As New System.Drawing.Drawing2D.Matrix()
                            Dim x_my_graphics As System.Drawing.Graphics
                            Dim Angle9! = 1.5 * ch_Teki1_1_Rt1_10(Index1)
                            ' Same pivot and angle rule as slots 30–35. Only the rotated gauge,
                            ' body and exhaust are drawn, with no helper calls before them.
                            my_matrix.RotateAt(Angle9, New Point(ch_Teki1_1_Px(Index1) + 15, ch_Teki1_1_Py(Index1) + 15))
                            x_my_graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            x_my_graphics.Transform = my_matrix
                            x_my_graphics.DrawImage(PicSt3_Szak4_Hou0_3_Bkf00.Image, New Rectangle(ch_Teki1_1_Px(Index1) + 8, ch_Teki1_1_Py(Index1) - 25 + 11 - (7 * ch_Teki1_1_BkfCnt1_1(Index1)), 14, 7 * ch_Teki1_1_BkfCnt1_1(Index1)))
                            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                            x_my_graphics.DrawImage(PicSzak4.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25, ch_Teki1_1_Py(Index1) - 25, 80, 80))
                            If ch_Teki1_1_Py(Index1) >= 80 And ch_Teki1_1_Py(Index1) <= B480 - 100 Then
                                x_my_graphics.DrawImage(PicSt3_Szak4_Hou0_4.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 3, ch_Teki1_1_Py(Index1) - 25 + 72 - Rnd.Next(12), 36, 76))
                            Else
                                x_my_graphics.DrawImage(PicSt3_Szak4_Hou0_4.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 3, ch_Teki1_1_Py(Index1) - 25 + 72, 36, 76))
                            End If
                            x_my_graphics.Dispose()
                            my_matrix.Dispose()
                        End If

                        '----------------------------- 機械タイプその他の原型機 ----------------------------
                        If Index1 = 39 Then
                            ' Slot 39 alone takes this branch. It runs Teki1_1_Kaihei2_8 and then
                            ' Teki1_1_Kaihei9_10, and its gauge and body stay upright.
                            Teki1_1_Kaihei2_8(Index1)
                            Teki1_1_Kaihei9_10(Index1)
                            'ジェットゲージ
                            '奥ジェット部分
                            g.DrawImage(PicSt3_Szak4_Hou0_3_Bkf00.Image, New Rectangle(ch_Teki1_1_Px(Index1) + 8, ch_Teki1_1_Py(Index1) - 25 + 11 - (7 * ch_Teki1_1_BkfCnt1_1(Index1)), 14, 7 * ch_Teki1_1_BkfCnt1_1(Index1)))
                            '本体
                            g.DrawImage(PicSzak4.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25, ch_Teki1_1_Py(Index1) - 25, 80, 80))
                            '奥ジェット部分
                            g.DrawImage(PicSt3_Szak4_Hou0_3_Bkf00.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25 - 40 - (2 * ch_Teki1_1_Rt1_2(Index1)) + 33, ch_Teki1_1_Py(Index1) - 25 - 60 + 18 - (9 * ch_Teki1_1_BkfCnt1_1(Index1)), 14, 9 * ch_Teki1_1_BkfCnt1_1(Index1)))
                            ' The two 80x200 cylinders start at Px-65-2*Rt1_2 and Px+15+2*Rt1_2.
                            ' Their centres stay mirrored about Px+15 and move 2 px outward per
                            ' unit.
                            g.DrawImage(PicSt3_Bzak1_1.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25 - 40 - (2 * ch_Teki1_1_Rt1_2(Index1)), ch_Teki1_1_Py(Index1) - 25 - 60, 80, 200))
                            ' Each cylinder's gauge sits 33 px into its frame, with the bottom
                            ' held at Py-67 and 9 px of height per BkfCnt1_1.
                            g.DrawImage(PicSt3_Szak4_Hou0_3_Bkf00.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25 + 40 + (2 * ch_Teki1_1_Rt1_2(Index1)) + 33, ch_Teki1_1_Py(Index1) - 25 - 60 + 18 - (9 * ch_Teki1_1_BkfCnt1_1(Index1)), 14, 9 * ch_Teki1_1_BkfCnt1_1(Index1)))
                            g.DrawImage(PicSt3_Bzak1_1.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 25 + 40 + (2 * ch_Teki1_1_Rt1_2(Index1)), ch_Teki1_1_Py(Index1) - 25 - 60, 80, 200))
                            'Ｕ字バーの右左
                            '左右の固定具
                            g.DrawImage(PicSt3_Bzak1_2.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 109 - 124 - (2.2 * ch_Teki1_1_Rt1_2(Index1)), ch_Teki1_1_Py(Index1) - 25 - 60 + 3, 248, 140))
                            ' The 248-px fixtures are centred at Px-109-2.2*Rt1_2 and
                            ' Px+139+2.2*Rt1_2, which is 124 px either side of Px+15.
                            g.DrawImage(PicSt3_Bzak1_3.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 109 + 124 + (2.2 * ch_Teki1_1_Rt1_2(Index1)), ch_Teki1_1_Py(Index1) - 25 - 60 + 3, 248, 140))
                            'Ｕ字バー左上
                            '    .DrawImageのDrawImage(Image, X座標, Y座標, Image幅, Image高さ)
                            Dim my_matrix8 As New System.Drawing.Drawing2D.Matrix()
                            Dim x_my_graphics8 As System.Drawing.Graphics
                            Dim Angle8! = 1.5 * ch_Teki1_1_Rt1_10(Index1)
                            ' The pivot works out to Px-85-2.2*Rt1_2, Py-5. That is the centre of
                            ' the 60x80 piece drawn at Px-115-2.2*Rt1_2, Py-45, so the piece turns
                            ' in place.
                            my_matrix8.RotateAt(Angle8, New Point(ch_Teki1_1_Px(Index1) - 15 - 30 - (2.2 * ch_Teki1_1_Rt1_2(Index1)) - 70 + 30, ch_Teki1_1_Py(Index1) - 25 - 60 + 3 + 37 + 40))
                            x_my_graphics8 = System.Drawing.Graphics.FromImage(CanvasWork)
                            x_my_graphics8.Transform = my_matrix8
                            'ジェットゲージ
                            x_my_graphics8.DrawImage(PicSt3_Szak4_Hou0_3_Bkf00.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 15 - 30 - (2.2 * ch_Teki1_1_Rt1_2(Index1)) - 70 + 23, ch_Teki1_1_Py(Index1) - 25 - 60 + 3 + 37 + 11 - (8 * ch_Teki1_1_BkfCnt1_1(Index1)), 14, 8 * ch_Teki1_1_BkfCnt1_1(Index1)))
                            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                            x_my_graphics8.DrawImage(PicSt3_Bzak1_4.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 15 - 30 - (2.2 * ch_Teki1_1_Rt1_2(Index1)) - 70, ch_Teki1_1_Py(Index1) - 25 - 60 + 3 + 37, 60, 80))
                            ' The same band test decides whether this piece's exhaust jitters.
                            If ch_Teki1_1_Py(Index1) >= 80 And ch_Teki1_1_Py(Index1) <= B480 - 100 Then
                                x_my_graphics8.DrawImage(PicSt3_Bzak1_5.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 15 - 30 - (2.2 * ch_Teki1_1_Rt1_2(Index1)) - 70 + 9, ch_Teki1_1_Py(Index1) - 25 - 60 + 3 + 37 + 62 - Rnd.Next(12), 42, 70))
                            Else
                                x_my_graphics8.DrawImage(PicSt3_Bzak1_5.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 15 - 30 - (2.2 * ch_Teki1_1_Rt1_2(Index1)) - 70 + 9, ch_Teki1_1_Py(Index1) - 25 - 60 + 3 + 37 + 62, 42, 70))
                            End If
                            x_my_graphics8.Dispose()
                            my_matrix8.Dispose()
                            'Ｕ字バー右上
                            '    .DrawImageのDrawImage(Image, X座標, Y座標, Image幅, Image高さ)
                            Dim my_matrix9 As New System.Drawing.Drawing2D.Matrix()
                            Dim x_my_graphics9 As System.Drawing.Graphics
                            ' Negated so the right piece turns opposite to the left one.
                            Dim Angle9! = -1.5 * ch_Teki1_1_Rt1_10(Index1)
                            ' The pivot works out to Px+115+2.2*Rt1_2, Py-5, the centre of the
                            ' right 60x80 piece.
                            my_matrix9.RotateAt(Angle9, New Point(ch_Teki1_1_Px(Index1) - 15 + 30 + (2.2 * ch_Teki1_1_Rt1_2(Index1)) + 70 + 30, ch_Teki1_1_Py(Index1) - 25 - 60 + 3 + 37 + 40))
                            x_my_graphics9 = System.Drawing.Graphics.FromImage(CanvasWork)
                            x_my_graphics9.Transform = my_matrix9
                            'ジェットゲージ
                            x_my_graphics9.DrawImage(PicSt3_Szak4_Hou0_3_Bkf00.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 15 + 30 + (2.2 * ch_Teki1_1_Rt1_2(Index1)) + 70 + 23, ch_Teki1_1_Py(Index1) - 25 - 60 + 3 + 37 + 11 - (8 * ch_Teki1_1_BkfCnt1_1(Index1)), 14, 8 * ch_Teki1_1_BkfCnt1_1(Index1)))
                            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                            x_my_graphics9.DrawImage(PicSt3_Bzak1_4.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 15 + 30 + (2.2 * ch_Teki1_1_Rt1_2(Index1)) + 70, ch_Teki1_1_Py(Index1) - 25 - 60 + 3 + 37, 60, 80))
                            If ch_Teki1_1_Py(Index1) >= 80 And ch_Teki1_1_Py(Index1) <= B480 - 100 Then
                                x_my_graphics9.DrawImage(PicSt3_Bzak1_5.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 15 + 30 + (2.2 * ch_Teki1_1_Rt1_2(Index1)) + 70 + 9, ch_Teki1_1_Py(Index1) - 25 - 60 + 3 + 37 + 62 - Rnd.Next(12), 42, 70))
                            Else
                                x_my_graphics9.DrawImage(PicSt3_Bzak1_5.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 15 + 30 + (2.2 * ch_Teki1_1_Rt1_2(Index1)) + 70 + 9, ch_Teki1_1_Py(Index1) - 25 - 60 + 3 + 37 + 62, 42, 70))
                            End If
                            x_my_graphics9.Dispose()
                            my_matrix9.Dispose()
                        End If
                        '----------------------------- 機械タイプその他の原型機　ペタと横バー ----------------------------
                        If Index1 >= 40 And Index1 <= 42 Then
                            ' Slots 40–42 call only Teki1_1_Kaihei9_10 before drawing.
                            Teki1_1_Kaihei9_10(Index1)
                            ' An upright 200x302 copy and its gauge are drawn first at Py-140, 75
                            ' px above the rotated set. The gauge's bottom stays at Py-93, with 16
                            ' px of height per BkfCnt1_1.
                            g.DrawImage(PicSt3_Tzak1_Hou0_0_Bkf00.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 14, ch_Teki1_1_Py(Index1) - 65 - 75 + 47 - (16 * ch_Teki1_1_BkfCnt1_1(Index1)), 58, 16 * ch_Teki1_1_BkfCnt1_1(Index1)))
                            g.DrawImage(PicSt3_Tzak1_Hou0_0.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 85, ch_Teki1_1_Py(Index1) - 65 - 75, 200, 302))
                            Dim my_matrix As New System.Drawing.Drawing2D.Matrix()
                            Dim x_my_graphics As System.Drawing.Graphics
                            Dim Angle9! = 1.5 * ch_Teki1_1_Rt1_10(Index1)
                            ' The pivot is Px+15, Py+15. That matches the centre of the
                            ' 200-px-wide image drawn at Px-85, but it is 30 px below the centre
                            ' of the 160-px-tall image drawn at Py-65.
                            my_matrix.RotateAt(Angle9, New Point(ch_Teki1_1_Px(Index1) + 15, ch_Teki1_1_Py(Index1) + 15))
                            x_my_graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            x_my_graphics.Transform = my_matrix
                            ' The rotated gauge's bottom stays at Py-18, 75 px below the upright
                            ' one. Both are drawn before the parts that cover them.
                            x_my_graphics.DrawImage(PicSt3_Tzak1_Hou0_0_Bkf00.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 14, ch_Teki1_1_Py(Index1) - 65 + 47 - (16 * ch_Teki1_1_BkfCnt1_1(Index1)), 58, 16 * ch_Teki1_1_BkfCnt1_1(Index1))) 'ジェットゲージ
                            x_my_graphics.DrawImage(PicSt3_Tzak1_Hou0_1.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 85, ch_Teki1_1_Py(Index1) - 65, 200, 160))  '灰色
                            If ch_Teki1_1_Py(Index1) >= 80 And ch_Teki1_1_Py(Index1) <= B480 - 100 Then
                                x_my_graphics.DrawImage(PicSt3_Tzak1_Hou0_2.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 23, ch_Teki1_1_Py(Index1) - 65 + 132 - Rnd.Next(12), 76, 200))
                            Else
                                x_my_graphics.DrawImage(PicSt3_Tzak1_Hou0_2.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 23, ch_Teki1_1_Py(Index1) - 65 + 132, 76, 200))
                            End If
                            x_my_graphics.Dispose()
                            my_matrix.Dispose()

                        End If
                        '----------------------------- 機械タイプその他の上陸用舟艇 ----------------------------
                        If Index1 >= 43 And Index1 <= 45 Then
                            'ジェットゲージ
                            g.DrawImage(PicSt3_Tzak1_Hou0_0_Bkf00.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 14, ch_Teki1_1_Py(Index1) - 65 + 47 - (16 * ch_Teki1_1_BkfCnt1_1(Index1)), 58, 16 * ch_Teki1_1_BkfCnt1_1(Index1)))
                            ' Slots 43–45 draw everything through g with no rotation and call no
                            ' helpers, using the same offsets as the rotated set of 40–42.
                            g.DrawImage(PicTzak1.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 85, ch_Teki1_1_Py(Index1) - 65, 200, 160))  '灰色
                            If ch_Teki1_1_Py(Index1) >= 80 And ch_Teki1_1_Py(Index1) <= B480 - 100 Then
                                g.DrawImage(PicSt3_Tzak1_Hou0_2.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 23, ch_Teki1_1_Py(Index1) - 65 + 132 - Rnd.Next(12), 76, 200))
                            Else
                                g.DrawImage(PicSt3_Tzak1_Hou0_2.Image, New Rectangle(ch_Teki1_1_Px(Index1) - 23, ch_Teki1_1_Py(Index1) - 65 + 132, 76, 200))
                            End If
                        End If
                        '----------------------------- 機械タイプ前面キロビット艇 ----------------------------
                        If Index1 = 56 Then
                            ' Slot 56 is drawn by DisplayTeki_56_St3, which receives the bitmap
                            ' rather than g. The shared Graphics and its transform are not passed
                            ' on.
                            DisplayTeki_56_St3(CanvasWork, Index1)
                        End If
                    End If
                    ' Checked separately after the drawing block, and only for positive values. A
                    ' slot with a BonBon of 0 is drawn and not passed to this handler.
                    If ch_Teki1_1_BonBon(Index1) > 0 Then
                        Ptn_ch_Teki1_1_BonBon_Cnt(Index1)
                    End If
                End If
            Next
        End If
        ' Disposing g releases only the Graphics. CanvasWork stays usable by the caller.
        g.Dispose()
    End Sub
#End Region
#End Region
End Class
