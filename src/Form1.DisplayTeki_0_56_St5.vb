' Draws one frame of the background-5 enemies onto a bitmap that the caller supplies, by walking
' slots 0 to 56 of the parallel ch_Teki1_1_ arrays. A slot is drawn when its Active flag is 1 and
' its BonBon value is 0. The slot index alone decides which figure is assembled, and each figure
' is built from many DrawImage calls placed from the slot's Px and Py and its animation values
' Rt1_2, Rt1_3, Rt1_10, Mr1_1 and BkfCnt1_1. Parts without rotation go through one shared
' Graphics. Each rotated part gets a freshly created Graphics and Matrix that are disposed within
' the same branch, and the order of the draw calls decides which part covers which. Slot 56 is
' handed to DisplayTeki_56_St5, and slots with a positive BonBon value are passed to
' Ptn_ch_Teki1_1_BonBon_Cnt instead of being drawn here.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws into CanvasWork in place and returns nothing. Every part is positioned in the bitmap's
    ''' pixel coordinates, so GDI+ clips away any part of a computed rectangle that falls outside
    ''' the bitmap.
    ''' </summary>
    Private Sub DisplayTeki_0_56_St5(ByVal CanvasWork As Bitmap)
        ' Shared Graphics for every part drawn without rotation. It keeps the identity transform
        ' for the whole call and is disposed only after the loop ends.
        Dim g As Graphics = Graphics.FromImage(CanvasWork)

        ' When m_Back_No is anything other than 5, nothing is drawn, although the Graphics above
        ' is still created and then disposed.
        If m_Back_No = 5 Then '第五面(0面相当)の場合

            ' Each ch_Teki1_1_ array is indexed with 0 through 56 inclusive, so every one needs an
            ' upper bound of at least 56 or the loop throws IndexOutOfRangeException. The range
            ' tests inside are separate If blocks rather than ElseIf, but no two ranges overlap,
            ' so each slot matches at most one of them.
            For Num As Integer = 0 To 56 '//敵が存在し、孵化や動作制御しなければならない物体のカウント（56は殲滅ターゲット）

                ' Only the exact value 1 counts as present. Any other value skips the slot
                ' entirely, including the BonBon handling further down.
                If ch_Teki1_1_Active(Num) = 1 Then '//その敵が存在している場合

                    ' A BonBon value of 0 means the figure is drawn. A positive value is handled
                    ' by the block after this one, and a negative value is neither drawn nor
                    ' passed on.
                    If ch_Teki1_1_BonBon(Num) = 0 Then '//ボンボン状態でない場合はキャラクターを表示する

                        ' Slots 0 to 3 draw every part through one rotated Graphics, so Mr1_1
                        ' turns the body strip, board, clothing and both umbrella halves together
                        ' as one piece.
                        If Num >= 0 And Num <= 3 Then 'ポイちゃんの場合

                            'ポイちゃんの胴体
                            Dim Grp As Graphics = Nothing
                            ' Graphics.FromImage returns a new Graphics with an identity
                            ' transform, so this rotation reaches only what is drawn through Grp.
                            ' Parts drawn through g are never rotated.
                            Dim Mat As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            ' The pivot (Px + 15, Py + 15) is the centre of the 60 by 60 board
                            ' drawn below at (Px - 15, Py - 15). With Px = 100, Py = 200 and Mr1_1
                            ' = 90, the whole figure makes a quarter turn clockwise about (115,
                            ' 215), because positive GDI+ angles turn clockwise on a y-down
                            ' surface.
                            Mat.RotateAt(ch_Teki1_1_Mr1_1(Num), New Point(ch_Teki1_1_Px(Num) + 15, ch_Teki1_1_Py(Num) + 15)) ''オブジェクトを画像の中心点で回転 
                            Grp = Graphics.FromImage(CanvasWork)
                            Grp.Transform = Mat

                            ' The destination height is 9 * BkfCnt1_1 and its top is Py + 10 - 9 *
                            ' BkfCnt1_1, so the bottom edge stays at Py + 10 while the strip grows
                            ' upward. A count of 2 gives a top of Py - 8 and a height of 18, and a
                            ' count of 0 gives zero height, so nothing shows. The whole 28 by 44
                            ' source is squeezed into 22 pixels of width.
                            Grp.DrawImage(PicSt5_Szak1_Op0_0_Bkf00.Image, _
                            New Rectangle(New Point(ch_Teki1_1_Px(Num) + 4, ch_Teki1_1_Py(Num) - 15 + 25 - 9 * ch_Teki1_1_BkfCnt1_1(Num)), New Size(22, 9 * ch_Teki1_1_BkfCnt1_1(Num))), _
                            New Rectangle(New Point(0, 0), New Size(28, 44)), GraphicsUnit.Pixel)

                            ' Drawn after the body strip, so the board covers the strip wherever
                            ' the two overlap.
                            Grp.DrawImage(PicSzak1.Image, ch_Teki1_1_Px(Num) - 15, ch_Teki1_1_Py(Num) - 15, 60, 60) 'psp board

                            ' The random vertical jitter applies only while Py is from 80 through
                            ' B480 - 100 inclusive. Outside that band the part sits at its fixed
                            ' offset. The same band test is repeated for every jittered part in
                            ' this method.
                            If ch_Teki1_1_Py(Num) >= 80 And ch_Teki1_1_Py(Num) <= B480 - 100 Then
                                ' Rnd.Next(12) is called separately for each jittered part, so the
                                ' parts of one figure shift by independent amounts rather than by
                                ' one shared offset.
                                Grp.DrawImage(PicSt5_Szak1_Hou0_3.Image, ch_Teki1_1_Px(Num) - 5, ch_Teki1_1_Py(Num) - 15 + 50 - Rnd.Next(12), 40, 70) '服
                            Else
                                Grp.DrawImage(PicSt5_Szak1_Hou0_3.Image, ch_Teki1_1_Px(Num) - 5, ch_Teki1_1_Py(Num) - 15 + 50, 40, 70) '服
                            End If

                            '傘
                            Grp.DrawImage(PicSt5_Szak1_Op0_2.Image, ch_Teki1_1_Px(Num) - 1 - 16 - 8, ch_Teki1_1_Py(Num) - 15 - 50, 32, 68) '服
                            ' The two 32-wide halves start at Px - 25 and Px + 23, which puts
                            ' their centres at Px - 9 and Px + 39. These are mirror images about
                            ' the board centre Px + 15, and both tops sit 65 pixels above Py.
                            Grp.DrawImage(PicSt5_Szak1_Op0_3.Image, ch_Teki1_1_Px(Num) - 1 + 16 + 8, ch_Teki1_1_Py(Num) - 15 - 50, 32, 68) '服
                            ' Both objects are released once this figure's rotated parts are
                            ' drawn. Grp and Mat are declared inside this If, so each later branch
                            ' declares its own pair under the same names without a clash.
                            Grp.Dispose()
                            Mat.Dispose()

                        End If

                        ' Slots 4 to 12 draw their limbs and body strip through g first, then the
                        ' board and skirt through a rotated Graphics, so the rotated parts end up
                        ' on top.
                        If Num >= 4 And Num <= 12 Then 'クイーンコロンの場合

                            '両腕両足
                            Teki1_1_Kaihei2_3(Num) '蘇生開放(腕開放)-002-05
                            ' Both calls run before any Rt1_2 or Rt1_3 value is read for the limbs
                            ' below, so whatever they change for this slot is already in place
                            ' when the limbs are positioned this frame.
                            Teki1_1_Kaihei9_10(Num) '蘇生開放（足開放）-002-09-10
                            ' The upper limbs spread sideways by half of Rt1_2 on each side. With
                            ' Px = 100 and Rt1_2 = 10, the left image starts at 60 and the right
                            ' one at 120, so their centres at 85 and 145 lie the same distance
                            ' from Px + 15.
                            g.DrawImage(PicSt5_Szak1_Hou0_1.Image, CInt(ch_Teki1_1_Px(Num) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 15 - 86, 50, 120)
                            g.DrawImage(PicSt5_Szak1_Hou0_1.Image, CInt(ch_Teki1_1_Px(Num) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 15 - 86, 50, 120)

                            ' The lower limbs use the same layout keyed on Rt1_3 instead. Their
                            ' tops are at Py + 10, below the upper pair whose tops are at Py -
                            ' 101.
                            g.DrawImage(PicSt5_Szak1_Hou0_0.Image, CInt(ch_Teki1_1_Px(Num) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 15 + 25, 50, 120)
                            g.DrawImage(PicSt5_Szak1_Hou0_0.Image, CInt(ch_Teki1_1_Px(Num) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 15 + 25, 50, 120)

                            '胴体
                            g.DrawImage(PicSt5_Szak1_Op0_0_Bkf00.Image, _
                            New Rectangle(New Point(ch_Teki1_1_Px(Num) + 4, ch_Teki1_1_Py(Num) - 15 + 25 - 9 * ch_Teki1_1_BkfCnt1_1(Num)), New Size(22, 9 * ch_Teki1_1_BkfCnt1_1(Num))), _
                            New Rectangle(New Point(0, 0), New Size(28, 44)), GraphicsUnit.Pixel)

                            Dim Grp As Graphics = Nothing
                            Dim Mat As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            ' The pivot is again the board centre (Px + 15, Py + 15), and the
                            ' angle is 1.5 times Rt1_10. For example, Rt1_10 = 10 tilts the board,
                            ' the optional side boards and the skirt 15 degrees together.
                            Mat.RotateAt(1.5 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 15 + 30, ch_Teki1_1_Py(Num) - 15 + 30)) ''オブジェクトを画像の中心点で回転 
                            Grp = Graphics.FromImage(CanvasWork)
                            Grp.Transform = Mat
                            '胴体後ろ１
                            If Num >= 4 And Num <= 6 Then
                                ' Only slots 4 to 6 get the two extra boards, set 30 + 1.3 * Rt1_3
                                ' pixels to either side of the main board and 16 pixels higher.
                                ' They are drawn through Grp, so they swing around the main
                                ' board's centre along with it.
                                Grp.DrawImage(PicSzak1.Image, CInt(ch_Teki1_1_Px(Num) - 15 - 30 - 1.3 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 15 - 16, 60, 60)

                                If ch_Teki1_1_Py(Num) >= 80 And ch_Teki1_1_Py(Num) <= B480 - 100 Then
                                    Grp.DrawImage(PicSt5_Szak1_Hou0_3.Image, CInt(ch_Teki1_1_Px(Num) - 5 - 30 - 1.3 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 15 - 16 + 50 - Rnd.Next(12), 40, 70) '服
                                Else
                                    Grp.DrawImage(PicSt5_Szak1_Hou0_3.Image, CInt(ch_Teki1_1_Px(Num) - 5 - 30 - 1.3 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 15 - 16 + 50, 40, 70) '服
                                End If

                                Grp.DrawImage(PicSzak1.Image, CInt(ch_Teki1_1_Px(Num) - 15 + 30 + 1.3 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 15 - 16, 60, 60)

                                If ch_Teki1_1_Py(Num) >= 80 And ch_Teki1_1_Py(Num) <= B480 - 100 Then
                                    Grp.DrawImage(PicSt5_Szak1_Hou0_3.Image, CInt(ch_Teki1_1_Px(Num) - 5 + 30 + 1.3 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 15 - 16 + 50 - Rnd.Next(12), 40, 70) '服
                                Else
                                    Grp.DrawImage(PicSt5_Szak1_Hou0_3.Image, CInt(ch_Teki1_1_Px(Num) - 5 + 30 + 1.3 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 15 - 16 + 50, 40, 70) '服
                                End If
                            End If


                            '胴体のpsp基盤
                            Grp.DrawImage(PicSzak1.Image, ch_Teki1_1_Px(Num) - 15, ch_Teki1_1_Py(Num) - 15, 60, 60)


                            '胴体のスカート
                            If ch_Teki1_1_Py(Num) >= 80 And ch_Teki1_1_Py(Num) <= B480 - 100 Then
                                Grp.DrawImage(PicSt5_Szak1_Hou0_3.Image, ch_Teki1_1_Px(Num) - 5, ch_Teki1_1_Py(Num) - 15 + 50 - Rnd.Next(12), 40, 70) '服
                            Else
                                Grp.DrawImage(PicSt5_Szak1_Hou0_3.Image, ch_Teki1_1_Px(Num) - 5, ch_Teki1_1_Py(Num) - 15 + 50, 40, 70) '服
                            End If
                            ' For slots 7 to 12 this Graphics drew only the board and skirt,
                            ' because the side boards are skipped for them.
                            Grp.Dispose()
                            Mat.Dispose()

                        End If

                        ' Slots 13 to 15 use no rotation at all. Rt1_2 and Rt1_3 alone move the
                        ' parts, all drawn through g in the order written, from back to front.
                        If Num >= 13 And Num <= 15 Then 'クイーンアゲの場合

                            '三本腕を蘇生開放する
                            Teki1_1_Kaihei2_8(Num) '蘇生開放(腕開放)-002-02-08

                            '両肩
                            g.DrawImage(PicSt5_Szak1_Robo0_2.Image, CInt(ch_Teki1_1_Px(Num) - 34 - 49 - 0.5 * ch_Teki1_1_Rt1_2(Num) - 0.8 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 15 + 39 + 25 - 50 + 5 * ch_Teki1_1_Rt1_3(Num), 98, 108)
                            ' The shoulders move out by 0.5 * Rt1_2 + 0.8 * Rt1_3 and down by 5 *
                            ' Rt1_3. With Rt1_2 = 4 and Rt1_3 = 2, each shoulder moves 3.6 pixels
                            ' further out before CInt rounds the whole x, and 10 pixels down.
                            g.DrawImage(PicSt5_Szak1_Robo0_3.Image, CInt(ch_Teki1_1_Px(Num) - 34 + 49 + 0.5 * ch_Teki1_1_Rt1_2(Num) + 0.8 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 15 + 39 + 25 - 50 + 5 * ch_Teki1_1_Rt1_3(Num), 98, 108)

                            '前足
                            g.DrawImage(PicSt5_Szak1_Robo0_1.Image, CInt(ch_Teki1_1_Px(Num) - 15 - 30 - 0.5 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 15 + 39 - 30 + 3 * ch_Teki1_1_Rt1_3(Num), 50, 60)
                            ' The front legs drop by 3 * Rt1_3 while the shoulders drop by 5 *
                            ' Rt1_3, so the two layers pull apart vertically as Rt1_3 grows.
                            g.DrawImage(PicSt5_Szak1_Robo0_1.Image, CInt(ch_Teki1_1_Px(Num) - 15 + 30 + 0.5 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 15 + 39 - 30 + 3 * ch_Teki1_1_Rt1_3(Num), 50, 60)

                            '座席とセーラー服　胴体
                            g.DrawImage(PicSzak1.Image, ch_Teki1_1_Px(Num) - 15, ch_Teki1_1_Py(Num) - 15, 60, 60)

                            '後ろのペタン足
                            g.DrawImage(PicSt5_Szak1_Robo0_4.Image, CInt(ch_Teki1_1_Px(Num) - 15 - 30 - 1.4 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 15 - 72, 60, 120)
                            ' Drawn after the board, so these back legs cover it where they
                            ' overlap. They spread by 1.4 * Rt1_2, far more than the front legs'
                            ' 0.5.
                            g.DrawImage(PicSt5_Szak1_Robo0_4.Image, CInt(ch_Teki1_1_Px(Num) - 15 + 30 + 1.4 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 15 - 72, 60, 120)

                            '後ろのくつした
                            g.DrawImage(PicSt5_Szak1_Robo0_11.Image, CInt(ch_Teki1_1_Px(Num) - 19 - 34 - 1.6 * ch_Teki1_1_Rt1_2(Num) - 68 - 24), ch_Teki1_1_Py(Num) - 15 - 72 + 3 + 32 + 50, 68, 204)
                            ' The socks sit 24 pixels further out than the pants drawn next and 50
                            ' pixels lower, and both spread by 1.6 * Rt1_2. Drawing the socks
                            ' first lets the pants overlap them.
                            g.DrawImage(PicSt5_Szak1_Robo0_12.Image, CInt(ch_Teki1_1_Px(Num) - 19 + 34 + 1.6 * ch_Teki1_1_Rt1_2(Num) + 68 + 24), ch_Teki1_1_Py(Num) - 15 - 72 + 3 + 32 + 50, 68, 204)

                            '後ろのパンツ
                            g.DrawImage(PicSt5_Szak1_Robo0_9.Image, CInt(ch_Teki1_1_Px(Num) - 19 - 34 - 1.6 * ch_Teki1_1_Rt1_2(Num) - 68), ch_Teki1_1_Py(Num) - 15 - 72 + 3 + 32, 68, 140)
                            g.DrawImage(PicSt5_Szak1_Robo0_10.Image, CInt(ch_Teki1_1_Px(Num) - 19 + 34 + 1.6 * ch_Teki1_1_Rt1_2(Num) + 68), ch_Teki1_1_Py(Num) - 15 - 72 + 3 + 32, 68, 140)

                            '背もたれ
                            g.DrawImage(PicSt5_Szak1_Robo0_5.Image, CInt(ch_Teki1_1_Px(Num) - 105 - 120 - 1.6 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 15 - 72 + 3, 240, 80)
                            ' The left half spans up to Px + 15 - 1.6 * Rt1_2 and the right half
                            ' starts at Px + 15 + 1.6 * Rt1_2. At Rt1_2 = 0 the two halves meet
                            ' exactly at x = Px + 15, and a positive Rt1_2 opens a gap of 3.2 *
                            ' Rt1_2 between them.
                            g.DrawImage(PicSt5_Szak1_Robo0_6.Image, CInt(ch_Teki1_1_Px(Num) - 105 + 120 + 1.6 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 15 - 72 + 3, 240, 80)

                            '前髪
                            g.DrawImage(PicSt5_Szak1_Robo0_7.Image, ch_Teki1_1_Px(Num) - 10, ch_Teki1_1_Py(Num) - 15 - 37, 50, 60)

                            '髪飾り
                            g.DrawImage(PicSt5_Szak1_Robo0_8.Image, CInt(ch_Teki1_1_Px(Num) - 30 - 45 - 1.6 * ch_Teki1_1_Rt1_2(Num) - 1.8 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 15 - 72 + 3 - 138, 90, 300)
                            ' The hair ornaments spread by 1.6 * Rt1_2 + 1.8 * Rt1_3 and are drawn
                            ' last, so they lie over every other part of this figure. Each is 300
                            ' pixels tall with its top 222 pixels above Py.
                            g.DrawImage(PicSt5_Szak1_Robo0_8.Image, CInt(ch_Teki1_1_Px(Num) - 30 + 45 + 1.6 * ch_Teki1_1_Rt1_2(Num) + 1.8 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 15 - 72 + 3 - 138, 90, 300)

                        End If

                        ' Slots 16 to 19 reuse the slot 0 to 3 layout part for part, but they draw
                        ' through g, so Mr1_1 has no effect on them.
                        If Num >= 16 And Num <= 19 Then 'ステージ05ザコの場合

                            '胴体　ステージ05(0面相当)専用パーツ
                            g.DrawImage(PicSt5_Szak1_Op0_0_Bkf00.Image, _
                            New Rectangle(New Point(ch_Teki1_1_Px(Num) + 4, ch_Teki1_1_Py(Num) - 15 + 25 - 9 * ch_Teki1_1_BkfCnt1_1(Num)), New Size(22, 9 * ch_Teki1_1_BkfCnt1_1(Num))), _
                            New Rectangle(New Point(0, 0), New Size(28, 44)), GraphicsUnit.Pixel)

                            ' As in the other groups, the board is drawn after the strip so that
                            ' it covers the strip's lower portion.
                            g.DrawImage(PicSzak1.Image, ch_Teki1_1_Px(Num) - 15, ch_Teki1_1_Py(Num) - 15, 60, 60)

                            If ch_Teki1_1_Py(Num) >= 80 And ch_Teki1_1_Py(Num) <= B480 - 100 Then
                                g.DrawImage(PicSt5_Szak1_Hou0_3.Image, ch_Teki1_1_Px(Num) - 5, ch_Teki1_1_Py(Num) - 15 + 50 - Rnd.Next(12), 40, 70) '服
                            Else
                                g.DrawImage(PicSt5_Szak1_Hou0_3.Image, ch_Teki1_1_Px(Num) - 5, ch_Teki1_1_Py(Num) - 15 + 50, 40, 70) '服
                            End If

                            g.DrawImage(PicSt5_Szak1_Op0_2.Image, ch_Teki1_1_Px(Num) - 1 - 16 - 8, ch_Teki1_1_Py(Num) - 15 - 50, 32, 68) '服
                            g.DrawImage(PicSt5_Szak1_Op0_3.Image, ch_Teki1_1_Px(Num) - 1 + 16 + 8, ch_Teki1_1_Py(Num) - 15 - 50, 32, 68) '服

                        End If

                        ' Slots 20 to 22 draw the same parts as slots 16 to 19, but turned half a
                        ' turn about their centre plus Mr1_1 degrees.
                        If Num >= 20 And Num <= 22 Then 'ステージ05プレイヤー搭乗機（逆向き）の場合

                            '方向を逆転させる時
                            Dim Grp As Graphics = Nothing
                            Dim Mat As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            ' Adding 180 turns the figure around (Px + 15, Py + 15): a point 20
                            ' pixels above the centre lands 20 pixels below it. The umbrella
                            ' halves, placed above the board, therefore appear beneath it.
                            Mat.RotateAt(180 + ch_Teki1_1_Mr1_1(Num), New Point(ch_Teki1_1_Px(Num) + 15, ch_Teki1_1_Py(Num) + 15)) ''オブジェクトを画像の中心点で回転 
                            Grp = Graphics.FromImage(CanvasWork)
                            Grp.Transform = Mat

                            '胴体　ステージ05(0面相当)専用パーツ
                            Grp.DrawImage(PicSt5_Szak1_Op0_0_Bkf00.Image, _
                            New Rectangle(New Point(ch_Teki1_1_Px(Num) + 4, ch_Teki1_1_Py(Num) - 15 + 25 - 9 * ch_Teki1_1_BkfCnt1_1(Num)), New Size(22, 9 * ch_Teki1_1_BkfCnt1_1(Num))), _
                            New Rectangle(New Point(0, 0), New Size(28, 44)), GraphicsUnit.Pixel)

                            Grp.DrawImage(PicSzak1.Image, ch_Teki1_1_Px(Num) - 15, ch_Teki1_1_Py(Num) - 15, 60, 60)

                            If ch_Teki1_1_Py(Num) >= 80 And ch_Teki1_1_Py(Num) <= B480 - 100 Then
                                Grp.DrawImage(PicSt5_Szak1_Hou0_3.Image, ch_Teki1_1_Px(Num) - 5, ch_Teki1_1_Py(Num) - 15 + 50 - Rnd.Next(12), 40, 70) '服
                            Else
                                Grp.DrawImage(PicSt5_Szak1_Hou0_3.Image, ch_Teki1_1_Px(Num) - 5, ch_Teki1_1_Py(Num) - 15 + 50, 40, 70) '服
                            End If

                            Grp.DrawImage(PicSt5_Szak1_Op0_2.Image, ch_Teki1_1_Px(Num) - 1 - 16 - 8, ch_Teki1_1_Py(Num) - 15 - 50, 32, 68) '服
                            Grp.DrawImage(PicSt5_Szak1_Op0_3.Image, ch_Teki1_1_Px(Num) - 1 + 16 + 8, ch_Teki1_1_Py(Num) - 15 - 50, 32, 68) '服
                            Grp.Dispose()
                            Mat.Dispose()

                        End If

                        ' Slots 23 to 25 repeat the slot 20 to 22 drawing exactly, including the
                        ' 180-degree offset. Only the slot range differs.
                        If Num >= 23 And Num <= 25 Then 'ステージ05ボスの場合

                            '方向を逆転させる時
                            Dim Grp As Graphics = Nothing
                            Dim Mat As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            Mat.RotateAt(180 + ch_Teki1_1_Mr1_1(Num), New Point(ch_Teki1_1_Px(Num) + 15, ch_Teki1_1_Py(Num) + 15)) ''オブジェクトを画像の中心点で回転 
                            Grp = Graphics.FromImage(CanvasWork)
                            Grp.Transform = Mat

                            '胴体　ステージ05(0面相当)専用パーツ
                            Grp.DrawImage(PicSt5_Szak1_Op0_0_Bkf00.Image, _
                            New Rectangle(New Point(ch_Teki1_1_Px(Num) + 4, ch_Teki1_1_Py(Num) - 15 + 25 - 9 * ch_Teki1_1_BkfCnt1_1(Num)), New Size(22, 9 * ch_Teki1_1_BkfCnt1_1(Num))), _
                            New Rectangle(New Point(0, 0), New Size(28, 44)), GraphicsUnit.Pixel)

                            Grp.DrawImage(PicSzak1.Image, ch_Teki1_1_Px(Num) - 15, ch_Teki1_1_Py(Num) - 15, 60, 60)

                            If ch_Teki1_1_Py(Num) >= 80 And ch_Teki1_1_Py(Num) <= B480 - 100 Then
                                Grp.DrawImage(PicSt5_Szak1_Hou0_3.Image, ch_Teki1_1_Px(Num) - 5, ch_Teki1_1_Py(Num) - 15 + 50 - Rnd.Next(12), 40, 70) '服
                            Else
                                Grp.DrawImage(PicSt5_Szak1_Hou0_3.Image, ch_Teki1_1_Px(Num) - 5, ch_Teki1_1_Py(Num) - 15 + 50, 40, 70) '服
                            End If

                            Grp.DrawImage(PicSt5_Szak1_Op0_2.Image, ch_Teki1_1_Px(Num) - 1 - 16 - 8, ch_Teki1_1_Py(Num) - 15 - 50, 32, 68) '服
                            Grp.DrawImage(PicSt5_Szak1_Op0_3.Image, ch_Teki1_1_Px(Num) - 1 + 16 + 8, ch_Teki1_1_Py(Num) - 15 - 50, 32, 68) '服
                            Grp.Dispose()
                            Mat.Dispose()

                        End If

                        ' Slots 26 to 29 place a pair of mirrored, rotated limbs between layers
                        ' drawn through g. Each limb gets its own Graphics and Matrix because the
                        ' two pivots and angles differ.
                        If Num >= 26 And Num <= 29 Then 'ステージ05物体　丸揃２の場合

                            'rotateAtメソッドで図形を指定の角度に回転してからdrawImageメソッドで描画する

                            '両足
                            Teki1_1_Kaihei9_10(Num) '蘇生開放（足開放）-002-09-10

                            '脚
                            g.DrawImage(PicSt5_Tzak2_Sfs0_4.Image, ch_Teki1_1_Px(Num) - 84, ch_Teki1_1_Py(Num) - 65 - 85, 198, 198)
                            ' Drawn before the rotated limbs, so both limbs overlap this part and
                            ' the larger image drawn just above it.
                            g.DrawImage(PicSt5_Tzak2_Sfs0_0.Image, ch_Teki1_1_Px(Num) - 72, ch_Teki1_1_Py(Num) - 65, 174, 160)

                            Dim Grp1 As Graphics = Nothing
                            Dim Mat1 As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            ' The pivot (Px - 9, Py + 62) is the top centre of the 36-wide limb
                            ' drawn at x = Px - 27, so the limb swings from its top end. At Rt1_10
                            ' = 0 it already leans 30 degrees, and each unit of Rt1_10 adds 1.5
                            ' degrees.
                            Mat1.RotateAt(30 + 1.5 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 3 - 18 - 6 + 18, ch_Teki1_1_Py(Num) - 65 + 127)) ''オブジェクトを画像の中心点で回転 
                            Grp1 = Graphics.FromImage(CanvasWork)
                            Grp1.Transform = Mat1

                            Grp1.DrawImage(PicSt5_Tzak2_Sfs0_1.Image, ch_Teki1_1_Px(Num) - 3 - 18 - 6, ch_Teki1_1_Py(Num) - 65 + 127, 36, 212)
                            Grp1.Dispose()
                            Mat1.Dispose()



                            Dim Grp2 As Graphics = Nothing
                            Dim Mat2 As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            ' Mirror of the first limb. The pivot (Px + 39, Py + 62) is the top
                            ' centre of the limb at x = Px + 21, and the angle is the negation, so
                            ' with Rt1_10 = 10 the two limbs stand at 45 and -45 degrees.
                            Mat2.RotateAt(-30 - 1.5 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 3 + 18 + 6 + 18, ch_Teki1_1_Py(Num) - 65 + 127)) ''オブジェクトを画像の中心点で回転 
                            Grp2 = Graphics.FromImage(CanvasWork)
                            Grp2.Transform = Mat2

                            Grp2.DrawImage(PicSt5_Tzak2_Sfs0_2.Image, ch_Teki1_1_Px(Num) - 3 + 18 + 6, ch_Teki1_1_Py(Num) - 65 + 127, 36, 212)
                            Grp2.Dispose()
                            Mat2.Dispose()


                            '体
                            g.DrawImage(PicSt5_Tzak2_Sfs0_3.Image, ch_Teki1_1_Px(Num) - 27, ch_Teki1_1_Py(Num) - 65 - 164, 84, 212)
                            ' The Sfs0_4 image drawn first is drawn again here 65 pixels higher
                            ' and after the body, so this copy covers the body while the first
                            ' copy sits behind the limbs.
                            g.DrawImage(PicSt5_Tzak2_Sfs0_4.Image, ch_Teki1_1_Px(Num) - 84, ch_Teki1_1_Py(Num) - 65 - 150, 198, 198)

                        End If

                        ' Slots 30 to 32 rotate one arm by +1.5 * Rt1_10. Slots 33 to 35 below are
                        ' identical except that this angle is negated.
                        If Num >= 30 And Num <= 32 Then 'ステージ05物体　丸揃２の火球持ち（右向き）の場合

                            '体
                            Teki1_1_Kaihei9_10(Num) '蘇生開放（足開放）-002-09-10
                            g.DrawImage(PicSt5_Tzak2_Sfs1_0.Image, ch_Teki1_1_Px(Num) - 35, ch_Teki1_1_Py(Num) - 55, 100, 140)

                            '右腕
                            Dim Grp As Graphics = Nothing
                            Dim Mat As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            ' The pivot (Px + 15, Py + 41) is the top centre of the 48-wide arm
                            ' drawn at x = Px - 9, so the arm swings from its upper end.
                            Mat.RotateAt(1.5 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 9 + 24, ch_Teki1_1_Py(Num) - 55 + 96)) ''オブジェクトを画像の中心点で回転 
                            Grp = Graphics.FromImage(CanvasWork)
                            Grp.Transform = Mat

                            Grp.DrawImage(PicSt5_Tzak2_Sfs1_1.Image, ch_Teki1_1_Px(Num) - 9, ch_Teki1_1_Py(Num) - 55 + 96, 48, 210)
                            Grp.Dispose()
                            Mat.Dispose()

                            ' Drawn after the arm, so these two parts cover its upper end. Their
                            ' tops are 237 and 233 pixels above Py.
                            g.DrawImage(PicSt5_Tzak2_Sfs0_3.Image, ch_Teki1_1_Px(Num) - 27, ch_Teki1_1_Py(Num) - 55 - 182, 84, 212)
                            g.DrawImage(PicSt5_Tzak2_Sfs1_2.Image, ch_Teki1_1_Px(Num) - 46, ch_Teki1_1_Py(Num) - 55 - 178, 122, 210)
                        End If

                        ' Only the sign of the arm angle differs from slots 30 to 32, so for the
                        ' same Rt1_10 this arm swings the other way.
                        If Num >= 33 And Num <= 35 Then 'ステージ05物体　丸揃２の火球持ち（左向き）の場合

                            '体
                            Teki1_1_Kaihei9_10(Num) '蘇生開放（足開放）-002-09-10
                            g.DrawImage(PicSt5_Tzak2_Sfs1_0.Image, ch_Teki1_1_Px(Num) - 35, ch_Teki1_1_Py(Num) - 55, 100, 140)

                            '右腕
                            Dim Grp As Graphics = Nothing
                            Dim Mat As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            Mat.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 9 + 24, ch_Teki1_1_Py(Num) - 55 + 96)) ''オブジェクトを画像の中心点で回転 
                            Grp = Graphics.FromImage(CanvasWork)
                            Grp.Transform = Mat

                            Grp.DrawImage(PicSt5_Tzak2_Sfs1_1.Image, ch_Teki1_1_Px(Num) - 9, ch_Teki1_1_Py(Num) - 55 + 96, 48, 210)
                            Grp.Dispose()
                            Mat.Dispose()

                            g.DrawImage(PicSt5_Tzak2_Sfs0_3.Image, ch_Teki1_1_Px(Num) - 27, ch_Teki1_1_Py(Num) - 55 - 182, 84, 212)
                            g.DrawImage(PicSt5_Tzak2_Sfs1_2.Image, ch_Teki1_1_Px(Num) - 46, ch_Teki1_1_Py(Num) - 55 - 178, 122, 210)
                        End If

                        ' Slots 36 to 39 share one layout. Only slot 39 adds the four outer parts,
                        ' and they are drawn first so every later part covers them.
                        If Num >= 36 And Num <= 39 Then 'ステージ05女性跳び蹴り太その他の場合

                            '体　
                            If Num = 39 Then
                                ' The lower pair spreads by 0.4 * Rt1_3 and the upper pair by 2.2
                                ' * Rt1_2, so the upper parts move outward much faster. For
                                ' example, Rt1_2 = 5 shifts each upper part 11 pixels.
                                g.DrawImage(PicSt5_Szak2_Hou0_0.Image, CInt(ch_Teki1_1_Px(Num) - 20 - 35 - 0.4 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 25 + 69, 70, 160)
                                g.DrawImage(PicSt5_Szak2_Hou0_0.Image, CInt(ch_Teki1_1_Px(Num) - 20 + 35 + 0.4 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 25 + 69, 70, 160)
                                g.DrawImage(PicSt5_Szak2_Hou0_1.Image, CInt(ch_Teki1_1_Px(Num) - 20 - 35 - 2.2 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 - 94, 70, 160)
                                g.DrawImage(PicSt5_Szak2_Hou0_1.Image, CInt(ch_Teki1_1_Px(Num) - 20 + 35 + 2.2 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 - 94, 70, 160)
                            End If

                            '両足
                            Teki1_1_Kaihei2_3(Num) '蘇生開放(腕開放)-002-05
                            ' In this group the two calls run after slot 39's outer parts are
                            ' drawn. Those four parts therefore read Rt1_2 and Rt1_3 before the
                            ' calls, while the limbs below read them after.
                            Teki1_1_Kaihei9_10(Num) '蘇生開放（足開放）-002-09-10
                            g.DrawImage(PicSt5_Szak2_Hou0_2.Image, CInt(ch_Teki1_1_Px(Num) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 + 32, 50, 80)
                            g.DrawImage(PicSt5_Szak2_Hou0_2.Image, CInt(ch_Teki1_1_Px(Num) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 + 32, 50, 80)

                            g.DrawImage(PicSt5_Szak2_Hou0_3.Image, CInt(ch_Teki1_1_Px(Num) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 25 - 50, 50, 80)
                            g.DrawImage(PicSt5_Szak2_Hou0_3.Image, CInt(ch_Teki1_1_Px(Num) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 25 - 50, 50, 80)

                            '右腕等
                            Dim Grp As Graphics = Nothing
                            Dim Mat As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            ' The pivot (Px + 15, Py + 15) is the centre of the 70 by 80 board
                            ' drawn at (Px - 20, Py - 25), so the strip, board and leg all swing
                            ' together about it.
                            Mat.RotateAt(1.5 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 20 + 35, ch_Teki1_1_Py(Num) - 25 + 40)) ''オブジェクトを画像の中心点で回転 
                            Grp = Graphics.FromImage(CanvasWork)
                            Grp.Transform = Mat

                            ' The strip height is 10 * BkfCnt1_1 and its bottom is fixed at Py +
                            ' 5. A count of 3 spans Py - 25 to Py + 5, and a count of 0 gives zero
                            ' height. The strip is drawn before the board so that the board covers
                            ' its lower end.
                            Grp.DrawImage(PicSt5_Szak2_Hou0_4_BKf00.Image, ch_Teki1_1_Px(Num) - 20 + 22, ch_Teki1_1_Py(Num) - 25 + 30 - 10 * ch_Teki1_1_BkfCnt1_1(Num), 26, 10 * ch_Teki1_1_BkfCnt1_1(Num)) '開放用内部　暗黒太
                            Grp.DrawImage(PicSzak2.Image, ch_Teki1_1_Px(Num) - 20, ch_Teki1_1_Py(Num) - 25, 70, 80) '基盤 flash board

                            If ch_Teki1_1_Py(Num) >= 80 And ch_Teki1_1_Py(Num) <= B480 - 100 Then
                                Grp.DrawImage(PicSt5_Szak2_Hou0_5.Image, ch_Teki1_1_Px(Num) - 9, ch_Teki1_1_Py(Num) - 25 + 58 - Rnd.Next(12), 48, 82)
                            Else
                                Grp.DrawImage(PicSt5_Szak2_Hou0_5.Image, ch_Teki1_1_Px(Num) - 9, ch_Teki1_1_Py(Num) - 25 + 58, 48, 82) '足
                            End If
                            Grp.Dispose()
                            Mat.Dispose()

                        End If

                        ' Slots 40 to 43 match slots 36 to 39, except that the arm group turns by
                        ' -1.5 * Rt1_10 and the two calls run before slot 43's extra parts are
                        ' drawn.
                        If Num >= 40 And Num <= 43 Then 'ステージ05妖精の場合

                            '両足
                            Teki1_1_Kaihei2_3(Num) '蘇生開放(腕開放)-002-05
                            Teki1_1_Kaihei9_10(Num) '蘇生開放（足開放）-002-09-10

                            '体　
                            If Num = 43 Then
                                g.DrawImage(PicSt5_Szak2_Hou0_0.Image, CInt(ch_Teki1_1_Px(Num) - 20 - 35 - 0.4 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 25 + 69, 70, 160)
                                g.DrawImage(PicSt5_Szak2_Hou0_0.Image, CInt(ch_Teki1_1_Px(Num) - 20 + 35 + 0.4 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 25 + 69, 70, 160)
                                g.DrawImage(PicSt5_Szak2_Hou0_1.Image, CInt(ch_Teki1_1_Px(Num) - 20 - 35 - 2.2 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 - 94, 70, 160)
                                g.DrawImage(PicSt5_Szak2_Hou0_1.Image, CInt(ch_Teki1_1_Px(Num) - 20 + 35 + 2.2 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 - 94, 70, 160)
                            End If

                            g.DrawImage(PicSt5_Szak2_Hou0_2.Image, CInt(ch_Teki1_1_Px(Num) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 + 32, 50, 80)
                            g.DrawImage(PicSt5_Szak2_Hou0_2.Image, CInt(ch_Teki1_1_Px(Num) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 + 32, 50, 80)

                            g.DrawImage(PicSt5_Szak2_Hou0_3.Image, CInt(ch_Teki1_1_Px(Num) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 25 - 50, 50, 80)
                            g.DrawImage(PicSt5_Szak2_Hou0_3.Image, CInt(ch_Teki1_1_Px(Num) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 25 - 50, 50, 80)

                            '右腕等
                            Dim Grp As Graphics = Nothing
                            Dim Mat As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            Mat.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 20 + 35, ch_Teki1_1_Py(Num) - 25 + 40)) ''オブジェクトを画像の中心点で回転 
                            Grp = Graphics.FromImage(CanvasWork)
                            Grp.Transform = Mat

                            Grp.DrawImage(PicSt5_Szak2_Hou0_4_BKf00.Image, ch_Teki1_1_Px(Num) - 20 + 22, ch_Teki1_1_Py(Num) - 25 + 30 - 10 * ch_Teki1_1_BkfCnt1_1(Num), 26, 10 * ch_Teki1_1_BkfCnt1_1(Num)) '開放用内部　暗黒太
                            Grp.DrawImage(PicSzak2.Image, ch_Teki1_1_Px(Num) - 20, ch_Teki1_1_Py(Num) - 25, 70, 80) '基盤 flash board

                            If ch_Teki1_1_Py(Num) >= 80 And ch_Teki1_1_Py(Num) <= B480 - 100 Then
                                Grp.DrawImage(PicSt5_Szak2_Hou0_5.Image, ch_Teki1_1_Px(Num) - 9, ch_Teki1_1_Py(Num) - 25 + 58 - Rnd.Next(12), 48, 82)
                            Else
                                Grp.DrawImage(PicSt5_Szak2_Hou0_5.Image, ch_Teki1_1_Px(Num) - 9, ch_Teki1_1_Py(Num) - 25 + 58, 48, 82) '足
                            End If
                            Grp.Dispose()
                            Mat.Dispose()

                        End If

                        ' Slots 44 to 47 build the largest figure here. Most of its parts have
                        ' their own rotated Graphics, with each pivot set on an edge, corner or
                        ' centre of its image so that the part hinges at that point.
                        If Num >= 44 And Num <= 47 Then 'ステージ05ロボットの場合

                            Teki1_1_Kaihei2_8(Num) '蘇生開放(腕開放)-002-02-08
                            Teki1_1_Kaihei9_10(Num) '蘇生開放（足開放）-002-09-10

                            Dim Grp As Graphics = Nothing
                            Dim Mat As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            ' The pivot x equals the image's left x plus its 90-pixel width, and
                            ' the pivot y equals its top, so the left cannon hinges on its
                            ' top-right corner. The right cannon below pivots at its own left x,
                            ' its top-left corner, so the pair hinge on their inner corners.
                            Mat.RotateAt(1 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 30 - 45 - 0.7 * ch_Teki1_1_Rt1_2(Num) + 90, ch_Teki1_1_Py(Num) - 25 + 45 + 18 - 50 + 5 * ch_Teki1_1_Rt1_3(Num))) ''オブジェクトを画像の中心点で回転 
                            Grp = Graphics.FromImage(CanvasWork)
                            Grp.Transform = Mat
                            Grp.DrawImage(PicSt5_Szak2_Robo0_2.Image, CInt(ch_Teki1_1_Px(Num) - 30 - 45 - 0.7 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 + 45 + 18 - 50 + 5 * ch_Teki1_1_Rt1_3(Num), 90, 100) 'cannnonを描く
                            ' Only the Graphics is released here. Mat stays alive until its
                            ' Dispose near the end of this branch, after Grp has been reused for
                            ' the knee joint.
                            Grp.Dispose()

                            Dim Grp1 As Graphics = Nothing
                            Dim Mat1 As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            Mat1.RotateAt(1 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 30 + 45 + 0.7 * ch_Teki1_1_Rt1_2(Num), ch_Teki1_1_Py(Num) - 25 + 45 + 18 - 50 + 5 * ch_Teki1_1_Rt1_3(Num))) ''オブジェクトを画像の中心点で回転 
                            Grp1 = Graphics.FromImage(CanvasWork)
                            Grp1.Transform = Mat1
                            Grp1.DrawImage(PicSt5_Szak2_Robo0_3.Image, CInt(ch_Teki1_1_Px(Num) - 30 + 45 + 0.7 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 + 45 + 18 - 50 + 5 * ch_Teki1_1_Rt1_3(Num), 90, 100)
                            Grp1.Dispose()
                            Mat1.Dispose()

                            '前高足
                            g.DrawImage(PicSt5_Szak2_Robo0_1.Image, CInt(ch_Teki1_1_Px(Num) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 + 45 - 30 + 3 * ch_Teki1_1_Rt1_3(Num), 50, 60)
                            g.DrawImage(PicSt5_Szak2_Robo0_1.Image, CInt(ch_Teki1_1_Px(Num) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 + 45 - 30 + 3 * ch_Teki1_1_Rt1_3(Num), 50, 60)

                            '腕
                            Dim Grp3 As Graphics = Nothing
                            Dim Mat3 As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            ' Uses the same board-centre pivot and the same strip-then-board order
                            ' as slots 36 to 39, but the angle is 1 * Rt1_10 instead of 1.5 and no
                            ' leg part is drawn.
                            Mat3.RotateAt(1 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 20 + 35, ch_Teki1_1_Py(Num) - 25 + 40)) ''オブジェクトを画像の中心点で回転 
                            Grp3 = Graphics.FromImage(CanvasWork)
                            Grp3.Transform = Mat3
                            Grp3.DrawImage(PicSt5_Szak2_Hou0_4_BKf00.Image, ch_Teki1_1_Px(Num) - 20 + 22, ch_Teki1_1_Py(Num) - 25 + 30 - 10 * ch_Teki1_1_BkfCnt1_1(Num), 26, 10 * ch_Teki1_1_BkfCnt1_1(Num)) '開放用内部　暗黒太
                            Grp3.DrawImage(PicSzak2.Image, ch_Teki1_1_Px(Num) - 20, ch_Teki1_1_Py(Num) - 25, 70, 80) '基盤 flash board
                            Grp3.Dispose()
                            Mat3.Dispose()

                            'ペタン足の上腿
                            g.DrawImage(PicSt5_Szak2_Robo0_4.Image, CInt(ch_Teki1_1_Px(Num) - 20 - 35 - 0.8 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 - 43, 70, 94)
                            ' The upper thighs spread by 0.8 * Rt1_2, are not rotated, and are
                            ' drawn over the arm board.
                            g.DrawImage(PicSt5_Szak2_Robo0_4.Image, CInt(ch_Teki1_1_Px(Num) - 20 + 35 + 0.8 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 - 43, 70, 94)

                            '足
                            '後足 右下の足
                            Dim Grp0 As Graphics = Nothing
                            Dim Mat0 As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            ' The pivot sits 24 pixels right of the image's left x and 35 pixels
                            ' below its top at Py + 23. The mirrored leg below pivots 32 pixels in
                            ' from its left x, which is 24 from the right edge of a 56-wide image.
                            ' Both legs turn by the same -1.5 * Rt1_10, so they lean the same way
                            ' rather than mirroring each other.
                            Mat0.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 13 - 28 - 0.8 * ch_Teki1_1_Rt1_2(Num) - 1.7 * ch_Teki1_1_Rt1_3(Num) - 70 + 24, ch_Teki1_1_Py(Num) - 25 - 43 - 23 + 58 + 56 + 35)) ''オブジェクトを画像の中心点で回転 
                            Grp0 = Graphics.FromImage(CanvasWork)
                            Grp0.Transform = Mat0
                            'この足は後右下の足の部分で+サイン　-サインを逆にするとスカートから近い方の足を描く
                            Grp0.DrawImage(PicSt5_Szak2_Robo0_12.Image, CInt(ch_Teki1_1_Px(Num) - 13 - 28 - 0.8 * ch_Teki1_1_Rt1_2(Num) - 1.7 * ch_Teki1_1_Rt1_3(Num) - 70), ch_Teki1_1_Py(Num) - 25 - 43 - 23 + 58 + 56, 56, 152)
                            Grp0.Dispose()
                            Mat0.Dispose()

                            '足
                            Dim Grp8 As Graphics = Nothing
                            Dim Mat8 As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            Mat8.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 13 + 28 + 0.8 * ch_Teki1_1_Rt1_2(Num) + 1.7 * ch_Teki1_1_Rt1_3(Num) + 70 + 32, ch_Teki1_1_Py(Num) - 25 - 43 - 23 + 58 + 56 + 35)) ''オブジェクトを画像の中心点で回転 
                            Grp8 = Graphics.FromImage(CanvasWork)
                            Grp8.Transform = Mat8
                            Grp8.DrawImage(PicSt5_Szak2_Robo0_13.Image, CInt(ch_Teki1_1_Px(Num) - 13 + 28 + 0.8 * ch_Teki1_1_Rt1_2(Num) + 1.7 * ch_Teki1_1_Rt1_3(Num) + 70), ch_Teki1_1_Py(Num) - 25 - 43 - 23 + 58 + 56, 56, 152)
                            Grp8.Dispose()
                            Mat8.Dispose()

                            ' These thigh parts are not rotated and are drawn after both rotated
                            ' legs, so they cover the legs' upper ends. They sit 9 pixels nearer
                            ' the centre than the leg images, an offset of 61 instead of 70.
                            g.DrawImage(PicSt5_Szak2_Robo0_10.Image, CInt(ch_Teki1_1_Px(Num) - 13 - 28 - 0.8 * ch_Teki1_1_Rt1_2(Num) - 1.7 * ch_Teki1_1_Rt1_3(Num) - 61), ch_Teki1_1_Py(Num) - 25 - 43 - 23 + 58, 56, 116)
                            g.DrawImage(PicSt5_Szak2_Robo0_11.Image, CInt(ch_Teki1_1_Px(Num) - 13 + 28 + 0.8 * ch_Teki1_1_Rt1_2(Num) + 1.7 * ch_Teki1_1_Rt1_3(Num) + 61), ch_Teki1_1_Py(Num) - 25 - 43 - 23 + 58, 56, 116)

                            '背もたれ
                            Dim Grp6 As Graphics = Nothing
                            Dim Mat6 As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            ' The left backrest pivots on its right edge (left x + 240) at half
                            ' its 90-pixel height, and the right one pivots on its left edge. With
                            ' Rt1_2 = Rt1_3 = 0, both pivot edges fall at x = Px + 15. Both use
                            ' -0.4 * Rt1_10, so they tilt in the same direction.
                            Mat6.RotateAt(-0.4 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 105 - 120 - 0.8 * ch_Teki1_1_Rt1_2(Num) - 1.7 * ch_Teki1_1_Rt1_3(Num) + 240, ch_Teki1_1_Py(Num) - 25 - 43 - 23 + 45)) ''オブジェクトを画像の中心点で回転 
                            Grp6 = Graphics.FromImage(CanvasWork)
                            Grp6.Transform = Mat6
                            Grp6.DrawImage(PicSt5_Szak2_Robo0_5.Image, CInt(ch_Teki1_1_Px(Num) - 105 - 120 - 0.8 * ch_Teki1_1_Rt1_2(Num) - 1.7 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 25 - 43 - 23, 240, 90)
                            Grp6.Dispose()
                            Mat6.Dispose()

                            '背もたれ
                            Dim Grp7 As Graphics = Nothing
                            Dim Mat7 As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            Mat7.RotateAt(-0.4 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 105 + 120 + 0.8 * ch_Teki1_1_Rt1_2(Num) + 1.7 * ch_Teki1_1_Rt1_3(Num), ch_Teki1_1_Py(Num) - 25 - 43 - 23 + 45)) ''オブジェクトを画像の中心点で回転 
                            Grp7 = Graphics.FromImage(CanvasWork)
                            Grp7.Transform = Mat7
                            Grp7.DrawImage(PicSt5_Szak2_Robo0_6.Image, CInt(ch_Teki1_1_Px(Num) - 105 + 120 + 0.8 * ch_Teki1_1_Rt1_2(Num) + 1.7 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 25 - 43 - 23, 240, 90)
                            Grp7.Dispose()
                            Mat7.Dispose()

                            '前髪
                            Dim Grp2 As Graphics = Nothing
                            Dim Mat2 As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            ' The pivot (Px + 15, Py - 10) is the centre of the 50 by 60 fringe
                            ' image drawn at (Px - 10, Py - 40).
                            Mat2.RotateAt(1 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 10 + 25, ch_Teki1_1_Py(Num) - 25 - 15 + 30)) ''オブジェクトを画像の中心点で回転 
                            Grp2 = Graphics.FromImage(CanvasWork)
                            Grp2.Transform = Mat2
                            Grp2.DrawImage(PicSt5_Szak2_Robo0_7.Image, ch_Teki1_1_Px(Num) - 10, ch_Teki1_1_Py(Num) - 25 - 15, 50, 60)
                            Grp2.Dispose()
                            Mat2.Dispose()

                            '髪飾り
                            Dim Grp9 As Graphics = Nothing
                            Dim Mat9 As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            ' Let X0 be Px - 99 - 0.8 * Rt1_2 - 1.6 * Rt1_3 and Y0 be Py - 193.
                            ' The pivot (X0 + 57, Y0 + 148) lies on the centre line of the 114 by
                            ' 248 ornament drawn at (X0, Y0). The strip drawn first keeps its
                            ' bottom at Y0 + 58, grows upward 16 pixels per BkfCnt1_1, and is
                            ' CInt(6.6 * BkfCnt1_1) wide.
                            Mat9.RotateAt(1.5 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 42 - 57 - 0.8 * ch_Teki1_1_Rt1_2(Num) - 1.6 * ch_Teki1_1_Rt1_3(Num) + 57, ch_Teki1_1_Py(Num) - 25 - 43 - 23 - 102 + 148)) ''オブジェクトを画像の中心点で回転 
                            Grp9 = Graphics.FromImage(CanvasWork)
                            Grp9.Transform = Mat9
                            '開放用内部　暗黒太　方が脚になる
                            Grp9.DrawImage(PicSt5_Szak2_Robo0_8_Bkf00.Image, CInt(ch_Teki1_1_Px(Num) - 42 - 57 - 0.8 * ch_Teki1_1_Rt1_2(Num) - 1.6 * ch_Teki1_1_Rt1_3(Num) + 3 + 53 + 7 - 12 - 5.3 * ch_Teki1_1_BkfCnt1_1(Num)), ch_Teki1_1_Py(Num) - 25 - 43 - 23 - 102 + 58 - 16 * ch_Teki1_1_BkfCnt1_1(Num), CInt(6.6 * ch_Teki1_1_BkfCnt1_1(Num)), 16 * ch_Teki1_1_BkfCnt1_1(Num))
                            '開放用外力上部　刺とか出る　暗黒腿
                            Grp9.DrawImage(PicSt5_Szak2_Robo0_8.Image, CInt(ch_Teki1_1_Px(Num) - 42 - 57 - 0.8 * ch_Teki1_1_Rt1_2(Num) - 1.6 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 25 - 43 - 23 - 102, 114, 248)
                            Grp9.Dispose()
                            Mat9.Dispose()

                            Dim Mat4 As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            ' The pivot equals the Mat9 pivot (X0 + 57, Y0 + 148), which is the
                            ' centre of the 40 by 70 joint drawn at (X0 + 37, Y0 + 113). The angle
                            ' has the opposite sign, so the joint turns against the ornament above
                            ' it.
                            Mat4.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 42 - 57 - 0.8 * ch_Teki1_1_Rt1_2(Num) - 1.6 * ch_Teki1_1_Rt1_3(Num) + 37 + 20, ch_Teki1_1_Py(Num) - 25 - 43 - 23 - 102 + 148 - 35 + 35)) ''オブジェクトを画像の中心点で回転 
                            ' Grp, disposed after the left cannon, receives a fresh Graphics here,
                            ' and both the joint and the part below it are drawn through it.
                            Grp = Graphics.FromImage(CanvasWork)
                            Grp.Transform = Mat4
                            Grp.DrawImage(PicSt5_Szak2_Robo0_14.Image, CInt(ch_Teki1_1_Px(Num) - 42 - 57 - 0.8 * ch_Teki1_1_Rt1_2(Num) - 1.6 * ch_Teki1_1_Rt1_3(Num) + 37), ch_Teki1_1_Py(Num) - 25 - 43 - 23 - 102 + 148 - 35, 40, 70)   'ひざの関節のように足に取り付けているから 端の＋をマイナスにしてそこを折り曲げるより
                            'ひざの関節を描く
                            If ch_Teki1_1_Py(Num) >= 80 And ch_Teki1_1_Py(Num) <= B480 - 100 Then
                                ' The 22-wide part at X0 + 46 shares the joint's centre line X0 +
                                ' 57. Its top is at Y0 + 155, minus the random jitter when inside
                                ' the band.
                                Grp.DrawImage(PicSt5_Szak2_Robo0_15.Image, CInt(ch_Teki1_1_Px(Num) - 42 - 57 - 0.8 * ch_Teki1_1_Rt1_2(Num) - 1.6 * ch_Teki1_1_Rt1_3(Num) + 37 + 9), ch_Teki1_1_Py(Num) - 25 - 43 - 23 - 102 + 148 - 35 + 42 - Rnd.Next(12), 22, 80)
                            Else
                                Grp.DrawImage(PicSt5_Szak2_Robo0_15.Image, CInt(ch_Teki1_1_Px(Num) - 42 - 57 - 0.8 * ch_Teki1_1_Rt1_2(Num) - 1.6 * ch_Teki1_1_Rt1_3(Num) + 37 + 9), ch_Teki1_1_Py(Num) - 25 - 43 - 23 - 102 + 148 - 35 + 42, 22, 80)
                            End If
                            Grp.Dispose()
                            ' Releases Mat, the Matrix created for the left cannon, which was kept
                            ' until now. Mat4, used by the joint, is released right after.
                            Mat.Dispose()
                            Mat4.Dispose()


                            Dim Grp5 As Graphics = Nothing
                            Dim Mat5 As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            ' Mirror of the left ornament. With X1 = Px + 15 + 0.8 * Rt1_2 + 1.6 *
                            ' Rt1_3, the pivot (X1 + 57, Py - 45) lies on the centre line of the
                            ' image drawn at X1. The angle equals the left one rather than its
                            ' negation, and the inner strip starts at X1 + 63 - 1.3 * BkfCnt1_1.
                            Mat5.RotateAt(1.5 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 42 + 57 + 0.8 * ch_Teki1_1_Rt1_2(Num) + 1.6 * ch_Teki1_1_Rt1_3(Num) + 57, ch_Teki1_1_Py(Num) - 25 - 43 - 23 - 102 + 148)) ''オブジェクトを画像の中心点で回転 
                            Grp5 = Graphics.FromImage(CanvasWork)
                            Grp5.Transform = Mat5
                            '開放用内部　暗黒太
                            Grp5.DrawImage(PicSt5_Szak2_Robo0_9_Bkf00.Image, CInt(ch_Teki1_1_Px(Num) - 42 + 57 + 0.8 * ch_Teki1_1_Rt1_2(Num) + 1.6 * ch_Teki1_1_Rt1_3(Num) + 53 + 10 - 1.3 * ch_Teki1_1_BkfCnt1_1(Num)), ch_Teki1_1_Py(Num) - 25 - 43 - 23 - 102 + 58 - 16 * ch_Teki1_1_BkfCnt1_1(Num), CInt(6.6 * ch_Teki1_1_BkfCnt1_1(Num)), 16 * ch_Teki1_1_BkfCnt1_1(Num))
                            '開放用外力上部　ひざから下の部分
                            Grp5.DrawImage(PicSt5_Szak2_Robo0_9.Image, CInt(ch_Teki1_1_Px(Num) - 42 + 57 + 0.8 * ch_Teki1_1_Rt1_2(Num) + 1.6 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 25 - 43 - 23 - 102, 114, 248)
                            Grp5.Dispose()
                            Mat5.Dispose()

                            Dim Grp10 As Graphics = Nothing
                            Dim Mat10 As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            ' Uses the same joint layout as the left side, pivoting at (X1 + 57,
                            ' Py - 45) with an angle of -1.5 * Rt1_10.
                            Mat10.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 42 + 57 + 0.8 * ch_Teki1_1_Rt1_2(Num) + 1.6 * ch_Teki1_1_Rt1_3(Num) + 37 + 20, ch_Teki1_1_Py(Num) - 25 - 43 - 23 - 102 + 148 - 35 + 35)) ''オブジェクトを画像の中心点で回転 
                            Grp10 = Graphics.FromImage(CanvasWork)
                            Grp10.Transform = Mat10
                            Grp10.DrawImage(PicSt5_Szak2_Robo0_14.Image, CInt(ch_Teki1_1_Px(Num) - 42 + 57 + 0.8 * ch_Teki1_1_Rt1_2(Num) + 1.6 * ch_Teki1_1_Rt1_3(Num) + 37), ch_Teki1_1_Py(Num) - 25 - 43 - 23 - 102 + 148 - 35, 40, 70)   'ひざの関節のように足に取り付けているから 端の＋をマイナスにしてそこを折り曲げるより
                            'ひざの関節を描く
                            If ch_Teki1_1_Py(Num) >= 80 And ch_Teki1_1_Py(Num) <= B480 - 100 Then
                                Grp10.DrawImage(PicSt5_Szak2_Robo0_15.Image, CInt(ch_Teki1_1_Px(Num) - 42 + 57 + 0.8 * ch_Teki1_1_Rt1_2(Num) + 1.6 * ch_Teki1_1_Rt1_3(Num) + 37 + 9), ch_Teki1_1_Py(Num) - 25 - 43 - 23 - 102 + 148 - 35 + 42 - Rnd.Next(12), 22, 80)
                            Else
                                Grp10.DrawImage(PicSt5_Szak2_Robo0_15.Image, CInt(ch_Teki1_1_Px(Num) - 42 + 57 + 0.8 * ch_Teki1_1_Rt1_2(Num) + 1.6 * ch_Teki1_1_Rt1_3(Num) + 37 + 9), ch_Teki1_1_Py(Num) - 25 - 43 - 23 - 102 + 148 - 35 + 42, 22, 80)
                            End If
                            Grp10.Dispose()
                            Mat10.Dispose()

                        End If

                        ' In slots 48 to 53 the strip and board are not rotated. Only the two legs
                        ' turn, and their angles come from Rt1_2 + Rt1_3 rather than Rt1_10.
                        If Num >= 48 And Num <= 53 Then   '盤上図形の敵のExofrとしておく

                            '両足
                            Teki1_1_Kaihei2_4(Num) '蘇生開放(腕開放)-002-04
                            ' This group alone calls Teki1_1_Kaihei2_4, and it does so before the
                            ' leg call.
                            Teki1_1_Kaihei9_10(Num) '蘇生開放（足開放）-002-09-10
                            '戦士の片腕
                            g.DrawImage(PicSt5_Szak2_Hou0_4_BKf01.Image, ch_Teki1_1_Px(Num) - 20 + 22, ch_Teki1_1_Py(Num) - 25 + 30 - 11 * ch_Teki1_1_BkfCnt1_1(Num), 26, 11 * ch_Teki1_1_BkfCnt1_1(Num)) '開放用内部　暗黒太
                            g.DrawImage(PicSzak2.Image, ch_Teki1_1_Px(Num) - 20, ch_Teki1_1_Py(Num) - 25, 70, 80) '基盤 flash board
                            Dim Grp5 As Graphics = Nothing
                            Dim Mat5 As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            ' The angle is 120 - 6 * (Rt1_2 + Rt1_3), taken about (Px + 3, Py +
                            ' 33), the top centre of the 24-wide leg at x = Px - 9. When the sum
                            ' is 0 the leg is turned 120 degrees, and when the sum is 20 it hangs
                            ' straight. The right leg uses the negated angle about its own top
                            ' centre at Px + 27.
                            Mat5.RotateAt(120 - 6 * ch_Teki1_1_Rt1_2(Num) - 6 * ch_Teki1_1_Rt1_3(Num), New Point(ch_Teki1_1_Px(Num) + 3 - 12 + 12, ch_Teki1_1_Py(Num) - 25 + 58)) ''オブジェクトを画像の中心点で回転 
                            Grp5 = Graphics.FromImage(CanvasWork)
                            Grp5.Transform = Mat5
                            If ch_Teki1_1_Py(Num) >= 80 And ch_Teki1_1_Py(Num) <= B480 - 100 Then
                                ' The 24 by 82 source rectangle matches the destination size, so
                                ' this leg is copied from the image's top-left corner without
                                ' scaling.
                                Grp5.DrawImage(PicSt5_Szak2_Hou0_5.Image, New Rectangle(New Point(ch_Teki1_1_Px(Num) + 3 - 12, ch_Teki1_1_Py(Num) - 25 + 58 - Rnd.Next(12)), New Size(24, 82)), New Rectangle(New Point(0, 0), New Size(24, 82)), GraphicsUnit.Pixel) ''回転図形を描く
                            Else
                                Grp5.DrawImage(PicSt5_Szak2_Hou0_5.Image, New Rectangle(New Point(ch_Teki1_1_Px(Num) + 3 - 12, ch_Teki1_1_Py(Num) - 25 + 58), New Size(24, 82)), New Rectangle(New Point(0, 0), New Size(24, 82)), GraphicsUnit.Pixel) ''回転図形を描く
                            End If
                            Grp5.Dispose()
                            Mat5.Dispose()

                            Dim Grp6 As Graphics = Nothing
                            Dim Mat6 As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                            Mat6.RotateAt(-120 + 6 * ch_Teki1_1_Rt1_2(Num) + 6 * ch_Teki1_1_Rt1_3(Num), New Point(ch_Teki1_1_Px(Num) + 3 + 12 + 12, ch_Teki1_1_Py(Num) - 25 + 58)) ''オブジェクトを画像の中心点で回転 
                            Grp6 = Graphics.FromImage(CanvasWork)
                            Grp6.Transform = Mat6
                            If ch_Teki1_1_Py(Num) >= 80 And ch_Teki1_1_Py(Num) <= B480 - 100 Then
                                Grp6.DrawImage(PicSt5_Szak2_Hou0_5.Image, New Rectangle(New Point(ch_Teki1_1_Px(Num) + 3 + 12, ch_Teki1_1_Py(Num) - 25 + 58 - Rnd.Next(12)), New Size(24, 82)), New Rectangle(New Point(0, 0), New Size(24, 82)), GraphicsUnit.Pixel) ''回転図形を描く
                            Else
                                Grp6.DrawImage(PicSt5_Szak2_Hou0_5.Image, New Rectangle(New Point(ch_Teki1_1_Px(Num) + 3 + 12, ch_Teki1_1_Py(Num) - 25 + 58), New Size(24, 82)), New Rectangle(New Point(0, 0), New Size(24, 82)), GraphicsUnit.Pixel) ''回転図形を描く
                            End If
                            Grp6.Dispose()
                            Mat6.Dispose()

                        End If

                        ' Slots 54 and 55 draw the same body and limbs through g, then build their
                        ' arm groups on one rotated Graphics. The two groups differ only in the
                        ' sign of the 1.5 * Rt1_10 angle.
                        If Num >= 54 And Num <= 55 Then '二体のうちどちらか生き残ったら中央の一体が右か左に押し出される

                            '両足 中央一体目
                            Teki1_1_Kaihei2_3(Num) '蘇生開放(腕開放)-002-05
                            Teki1_1_Kaihei9_10(Num) '蘇生開放（足開放）-002-09-10

                            '体　
                            g.DrawImage(PicSt5_Szak2_Hou0_0.Image, CInt(ch_Teki1_1_Px(Num) - 20 - 35 - 0.4 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 25 + 69, 70, 160)
                            g.DrawImage(PicSt5_Szak2_Hou0_0.Image, CInt(ch_Teki1_1_Px(Num) - 20 + 35 + 0.4 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 25 + 69, 70, 160)
                            g.DrawImage(PicSt5_Szak2_Hou0_1.Image, CInt(ch_Teki1_1_Px(Num) - 20 - 35 - 2.2 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 - 94, 70, 160)
                            g.DrawImage(PicSt5_Szak2_Hou0_1.Image, CInt(ch_Teki1_1_Px(Num) - 20 + 35 + 2.2 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 - 94, 70, 160)
                            g.DrawImage(PicSt5_Szak2_Hou0_2.Image, CInt(ch_Teki1_1_Px(Num) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 + 32, 50, 80)
                            g.DrawImage(PicSt5_Szak2_Hou0_2.Image, CInt(ch_Teki1_1_Px(Num) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 + 32, 50, 80)

                            g.DrawImage(PicSt5_Szak2_Hou0_3.Image, CInt(ch_Teki1_1_Px(Num) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 25 - 50, 50, 80)
                            g.DrawImage(PicSt5_Szak2_Hou0_3.Image, CInt(ch_Teki1_1_Px(Num) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_3(Num)), ch_Teki1_1_Py(Num) - 25 - 50, 50, 80)
                            If Num = 54 Then

                                '右腕等
                                Dim Grp As Graphics = Nothing
                                Dim Mat As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                                Mat.RotateAt(1.5 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 20 + 35, ch_Teki1_1_Py(Num) - 25 + 40)) ''オブジェクトを画像の中心点で回転 
                                Grp = Graphics.FromImage(CanvasWork)
                                Grp.Transform = Mat

                                ' As in slots 36 to 39, the central strip, board and leg all turn
                                ' about the central board's centre (Px + 15, Py + 15).
                                Grp.DrawImage(PicSt5_Szak2_Hou0_4_BKf00.Image, ch_Teki1_1_Px(Num) - 20 + 22, ch_Teki1_1_Py(Num) - 25 + 30 - 10 * ch_Teki1_1_BkfCnt1_1(Num), 26, 10 * ch_Teki1_1_BkfCnt1_1(Num)) '開放用内部　暗黒太
                                Grp.DrawImage(PicSzak2.Image, ch_Teki1_1_Px(Num) - 20, ch_Teki1_1_Py(Num) - 25, 70, 80) '基盤 flash board

                                If ch_Teki1_1_Py(Num) >= 80 And ch_Teki1_1_Py(Num) <= B480 - 100 Then
                                    Grp.DrawImage(PicSt5_Szak2_Hou0_5.Image, ch_Teki1_1_Px(Num) - 9, ch_Teki1_1_Py(Num) - 25 + 58 - Rnd.Next(12), 48, 82)
                                Else
                                    Grp.DrawImage(PicSt5_Szak2_Hou0_5.Image, ch_Teki1_1_Px(Num) - 9, ch_Teki1_1_Py(Num) - 25 + 58, 48, 82) '足
                                End If

                                '左腕等　暗黒腕
                                Grp.DrawImage(PicSt5_Szak2_Hou0_4_BKf00.Image, CInt(ch_Teki1_1_Px(Num) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(Num) + 22), ch_Teki1_1_Py(Num) - 25 - 17 + 30 - 12 * ch_Teki1_1_BkfCnt1_1(Num), 26, 12 * ch_Teki1_1_BkfCnt1_1(Num)) '開放用内部　暗黒太
                                ' The side boards sit 35 + 0.6 * Rt1_2 to either side of the
                                ' central one and 17 pixels higher. Because they are drawn through
                                ' Grp, they orbit (Px + 15, Py + 15) as the angle changes.
                                Grp.DrawImage(PicSzak2.Image, CInt(ch_Teki1_1_Px(Num) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 - 17, 70, 80) '基盤 flash board

                                '左足
                                If ch_Teki1_1_Py(Num) >= 80 And ch_Teki1_1_Py(Num) <= B480 - 100 Then
                                    ' The side legs use Hou0_6 at 26 pixels wide, narrower than
                                    ' the 48-wide central leg. Each side leg lines up with its
                                    ' strip at board x + 22, and those strips grow 12 pixels per
                                    ' BkfCnt1_1 above Py - 12.
                                    Grp.DrawImage(PicSt5_Szak2_Hou0_6.Image, CInt(ch_Teki1_1_Px(Num) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(Num) + 22), ch_Teki1_1_Py(Num) - 25 - 17 + 47 - Rnd.Next(12), 26, 82)    '開放用内部　暗黒太
                                Else
                                    Grp.DrawImage(PicSt5_Szak2_Hou0_6.Image, CInt(ch_Teki1_1_Px(Num) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(Num) + 22), ch_Teki1_1_Py(Num) - 25 - 17 + 47, 26, 82)    '開放用内部　暗黒太
                                End If

                                '右腕等　暗黒腕
                                Grp.DrawImage(PicSt5_Szak2_Hou0_4_BKf00.Image, CInt(ch_Teki1_1_Px(Num) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(Num) + 22), ch_Teki1_1_Py(Num) - 25 - 17 + 30 - 12 * ch_Teki1_1_BkfCnt1_1(Num), 26, 12 * ch_Teki1_1_BkfCnt1_1(Num)) '開放用内部　暗黒太
                                Grp.DrawImage(PicSzak2.Image, CInt(ch_Teki1_1_Px(Num) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 - 17, 70, 80) '基盤 flash board
                                '右足
                                If ch_Teki1_1_Py(Num) >= 80 And ch_Teki1_1_Py(Num) <= B480 - 100 Then
                                    Grp.DrawImage(PicSt5_Szak2_Hou0_6.Image, CInt(ch_Teki1_1_Px(Num) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(Num) + 22), ch_Teki1_1_Py(Num) - 25 - 17 + 47 - Rnd.Next(12), 26, 82)    '開放用内部　暗黒太
                                Else
                                    Grp.DrawImage(PicSt5_Szak2_Hou0_6.Image, CInt(ch_Teki1_1_Px(Num) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(Num) + 22), ch_Teki1_1_Py(Num) - 25 - 17 + 47, 26, 82)    '開放用内部　暗黒太
                                End If
                                Grp.Dispose()
                                Mat.Dispose()
                            End If

                            ' Slot 55 repeats slot 54's drawing with the arm group's angle
                            ' negated.
                            If Num = 55 Then

                                '右腕等
                                Dim Grp As Graphics = Nothing
                                Dim Mat As New System.Drawing.Drawing2D.Matrix '画像の変形のためのMatrixオブジェクトの作成
                                Mat.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(Num), New Point(ch_Teki1_1_Px(Num) - 20 + 35, ch_Teki1_1_Py(Num) - 25 + 40)) ''オブジェクトを画像の中心点で回転 
                                Grp = Graphics.FromImage(CanvasWork)
                                Grp.Transform = Mat

                                Grp.DrawImage(PicSt5_Szak2_Hou0_4_BKf00.Image, ch_Teki1_1_Px(Num) - 20 + 22, ch_Teki1_1_Py(Num) - 25 + 30 - 10 * ch_Teki1_1_BkfCnt1_1(Num), 26, 10 * ch_Teki1_1_BkfCnt1_1(Num)) '開放用内部　暗黒太
                                Grp.DrawImage(PicSzak2.Image, ch_Teki1_1_Px(Num) - 20, ch_Teki1_1_Py(Num) - 25, 70, 80) '基盤 flash board

                                If ch_Teki1_1_Py(Num) >= 80 And ch_Teki1_1_Py(Num) <= B480 - 100 Then
                                    Grp.DrawImage(PicSt5_Szak2_Hou0_5.Image, ch_Teki1_1_Px(Num) - 9, ch_Teki1_1_Py(Num) - 25 + 58 - Rnd.Next(12), 48, 82)
                                Else
                                    Grp.DrawImage(PicSt5_Szak2_Hou0_5.Image, ch_Teki1_1_Px(Num) - 9, ch_Teki1_1_Py(Num) - 25 + 58, 48, 82) '足
                                End If
                                '左腕等　暗黒腕
                                Grp.DrawImage(PicSt5_Szak2_Hou0_4_BKf00.Image, CInt(ch_Teki1_1_Px(Num) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(Num) + 22), ch_Teki1_1_Py(Num) - 25 - 17 + 30 - 12 * ch_Teki1_1_BkfCnt1_1(Num), 26, 12 * ch_Teki1_1_BkfCnt1_1(Num)) '開放用内部　暗黒太
                                Grp.DrawImage(PicSzak2.Image, CInt(ch_Teki1_1_Px(Num) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 - 17, 70, 80) '基盤 flash board

                                '左足
                                If ch_Teki1_1_Py(Num) >= 80 And ch_Teki1_1_Py(Num) <= B480 - 100 Then
                                    Grp.DrawImage(PicSt5_Szak2_Hou0_6.Image, CInt(ch_Teki1_1_Px(Num) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(Num) + 22), ch_Teki1_1_Py(Num) - 25 - 17 + 47 - Rnd.Next(12), 26, 82)    '開放用内部　暗黒太
                                Else
                                    Grp.DrawImage(PicSt5_Szak2_Hou0_6.Image, CInt(ch_Teki1_1_Px(Num) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(Num) + 22), ch_Teki1_1_Py(Num) - 25 - 17 + 47, 26, 82)    '開放用内部　暗黒太
                                End If
                                '右腕等　暗黒腕
                                Grp.DrawImage(PicSt5_Szak2_Hou0_4_BKf00.Image, CInt(ch_Teki1_1_Px(Num) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(Num) + 22), ch_Teki1_1_Py(Num) - 25 - 17 + 30 - 12 * ch_Teki1_1_BkfCnt1_1(Num), 26, 12 * ch_Teki1_1_BkfCnt1_1(Num)) '開放用内部　暗黒太
                                Grp.DrawImage(PicSzak2.Image, CInt(ch_Teki1_1_Px(Num) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(Num)), ch_Teki1_1_Py(Num) - 25 - 17, 70, 80) '基盤 flash board
                                '右足
                                If ch_Teki1_1_Py(Num) >= 80 And ch_Teki1_1_Py(Num) <= B480 - 100 Then
                                    Grp.DrawImage(PicSt5_Szak2_Hou0_6.Image, CInt(ch_Teki1_1_Px(Num) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(Num) + 22), ch_Teki1_1_Py(Num) - 25 - 17 + 47 - Rnd.Next(12), 26, 82)    '開放用内部　暗黒太
                                Else
                                    Grp.DrawImage(PicSt5_Szak2_Hou0_6.Image, CInt(ch_Teki1_1_Px(Num) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(Num) + 22), ch_Teki1_1_Py(Num) - 25 - 17 + 47, 26, 82)    '開放用内部　暗黒太
                                End If
                                Grp.Dispose()
                                Mat.Dispose()
                            End If

                        End If

                        ' Slot 56 is drawn entirely by DisplayTeki_56_St5, which receives the same
                        ' canvas and the slot index. Nothing else in this method draws that slot.
                        If Num = 56 Then '第五面殲滅ポイント

                            DisplayTeki_56_St5(CanvasWork, Num)

                        End If

                    End If

                    ' This test comes after the drawing block, but the two tests exclude each
                    ' other, so in a single pass a slot is either drawn above or handed to the
                    ' BonBon routine, never both.
                    If ch_Teki1_1_BonBon(Num) > 0 Then 'ボンボン状態の場合

                        ' Every slot from 0 to 56, whatever figure it uses, is passed to the same
                        ' shared routine while its BonBon value is positive.
                        Ptn_ch_Teki1_1_BonBon_Cnt(Num) 'ch_Teki1_1_BonBon状態処理の表示が同じなので、ボンボンのカウント動作を共通

                    End If

                End If

            Next

        End If

        ' Released once per call, after the loop. The per-part Graphics objects were already
        ' disposed inside their own branches.
        g.Dispose()
    End Sub

End Class
