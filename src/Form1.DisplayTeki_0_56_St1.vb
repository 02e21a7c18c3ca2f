' Draws the enemies of one table onto the frame bitmap for a single pass, but only when the
' background number is 1. Each enemy is a slot from 0 to 56 in parallel arrays that hold position,
' counters, angles, an active flag and a status value, and the slot's index range alone decides
' which sprite set and layout is drawn. Upright parts go through one Graphics created at entry.
' Each rotating part gets its own short-lived Graphics and Matrix that pivot about that part's
' centre, so the rotation never reaches other draws. Some ranges call helper routines on the slot
' before reading the arrays, slot 56 is handed to a separate routine, and slots with a positive
' status go to a different routine instead of being drawn.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' CanvasWork is the bitmap that every draw in this method paints onto. Paint order is draw
	''' order, so within a branch each later call covers the earlier ones. With Option Strict Off,
	''' any Double-valued position expression written without CInt is converted implicitly to fit
	''' the DrawImage overload.
	''' </summary>
	Private Sub DisplayTeki_0_56_St1(ByVal CanvasWork As Bitmap)
		' g keeps the identity transform for the whole call and carries every upright draw. It is
		' disposed only at the end, after every per-part Graphics has already been released.
		Dim g As Graphics = Graphics.FromImage(CanvasWork)

        ' With any other background number nothing is drawn, although g is still created and
        ' disposed.
        If m_Back_No = 1 Then                                                           '洞窟4

            ' Slots 0 to 56 inclusive make 57 in all, so every per-slot array read below must hold
            ' index 56. The range tests never overlap, so a slot runs at most one branch. Slots 48
            ' to 55 match none of them and draw nothing in this method.
            For i As Integer = 0 To 56
                ' Only a flag of exactly 1 counts as active. Any other value skips the slot
                ' entirely, including the status handling at the end of the loop body.
                If ch_Teki1_1_Active(i) = 1 Then                                        '■要注意# 20200803
                    ' A status of 0 selects normal sprite drawing. A positive value goes to the
                    ' call at the end of the loop body instead, and a negative value reaches
                    ' neither.
                    If ch_Teki1_1_BonBon(i) = 0 Then
                        ' For slots 0 to 3 the whole sprite is rotated by the per-slot angle minus
                        ' 90 degrees. The pivot (Px+15, Py+15) is the centre of the 60x60 body
                        ' drawn at (Px-15, Py-15), so the sprite turns in place.
                        If i >= 0 And i <= 3 Then                                   'ザコ雑魚忍者青　移動　上半身大
                            ' Each part gets a fresh Matrix because RotateAt multiplies into the
                            ' matrix it is called on. Reusing one matrix would stack the angles of
                            ' successive parts.
                            Dim mtx As New System.Drawing.Drawing2D.Matrix()
                            mtx.RotateAt(-90 + ch_Teki1_1_Mr1_1(i), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                            ' Each Graphics.FromImage call makes a new Graphics with an identity
                            ' transform. The rotation set here therefore applies only to draws
                            ' made through gr. The plain g.DrawImage
                            ' calls further down stay upright.
                            Dim gr As Graphics = Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx                                      '回転
                            ' The strip keeps its bottom edge at Py+10 and grows upward as
                            ' BkfCnt1_1 rises. For BkfCnt1_1 = 3 the destination is 30x21 with its
                            ' top at Py-11, and the full 30x64 source is squeezed into it. The
                            ' strip is drawn before the body so the body lies over it.
                            gr.DrawImage(Me.PicSzak1_Bkf00.Image,
                                    New Rectangle(New Point(ch_Teki1_1_Px(i), ch_Teki1_1_Py(i) - 15 + 25 - 7 * ch_Teki1_1_BkfCnt1_1(i)),
                                                  New Size(30, 7 * ch_Teki1_1_BkfCnt1_1(i))), New Rectangle(New Point(0, 0), New Size(30, 64)),
                                                  GraphicsUnit.Pixel)
                            gr.DrawImage(Me.PicSzak1.Image, ch_Teki1_1_Px(i) - 15, ch_Teki1_1_Py(i) - 15, 60, 60)
                            ' Both objects are released as soon as the part is drawn because this
                            ' can run once per slot every pass, and each holds GDI+ resources.
                            gr.Dispose()
                            mtx.Dispose()
                        End If

                        If i >= 4 And i <= 9 Then                                   'ザコ雑魚忍者青　移動　上半身大
                            Dim mtx As New System.Drawing.Drawing2D.Matrix()
                            ' Slots 4 to 9 use the larger 70x80 body at (Px-20, Py-25). Its centre
                            ' is again (Px+15, Py+15), so the same pivot works, with a base angle
                            ' of +90.
                            mtx.RotateAt(90 + ch_Teki1_1_Mr1_1(i), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                            Dim gr As Graphics = Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx                                      '回転
                            ' Here the strip's bottom edge stays at Py-7 and it gains 10 px of
                            ' height per BkfCnt1_1 step, squeezing the 48x82 source. For BkfCnt1_1
                            ' = 2 the strip is 48x20 with its top at Py-27.
                            gr.DrawImage(Me.PicSzak2_Bkf00.Image,
                                New Rectangle(New Point(ch_Teki1_1_Px(i) - 9, ch_Teki1_1_Py(i) - 25 + 18 - 10 * ch_Teki1_1_BkfCnt1_1(i)),
                                              New Size(48, 10 * ch_Teki1_1_BkfCnt1_1(i))), New Rectangle(New Point(0, 0), New Size(48, 82)),
                                              GraphicsUnit.Pixel)

                            gr.DrawImage(Me.PicSzak2.Image, ch_Teki1_1_Px(i) - 20, ch_Teki1_1_Py(i) - 25, 70, 80)
                            gr.Dispose()
                            mtx.Dispose()
                        End If
                        ' Slots 10 to 12 and slots 13 to 15 run identical code: the slot 0 to 3
                        ' layout with a base angle of 180 degrees.
                        If i >= 10 And i <= 12 Then                                 'ザコ雑魚忍者青　移動　上半身大
                            Dim mtx As New System.Drawing.Drawing2D.Matrix()
                            mtx.RotateAt(180 + ch_Teki1_1_Mr1_1(i), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                            Dim gr As Graphics = Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx                                      '回転
                            gr.DrawImage(Me.PicSzak1_Bkf00.Image,
                                    New Rectangle(New Point(ch_Teki1_1_Px(i), ch_Teki1_1_Py(i) - 15 + 25 - 7 * ch_Teki1_1_BkfCnt1_1(i)),
                                                  New Size(30, 7 * ch_Teki1_1_BkfCnt1_1(i))), New Rectangle(New Point(0, 0), New Size(30, 64)),
                                                  GraphicsUnit.Pixel)
                            gr.DrawImage(Me.PicSzak1.Image, ch_Teki1_1_Px(i) - 15, ch_Teki1_1_Py(i) - 15, 60, 60)
                            gr.Dispose()
                            mtx.Dispose()
                        End If

                        If i >= 13 And i <= 15 Then                                 'ザコ雑魚忍者青　移動　上半身大
                            Dim mtx As New System.Drawing.Drawing2D.Matrix()
                            mtx.RotateAt(180 + ch_Teki1_1_Mr1_1(i), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                            Dim gr As Graphics = Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx                                      '回転
                            gr.DrawImage(Me.PicSzak1_Bkf00.Image,
                                     New Rectangle(New Point(ch_Teki1_1_Px(i), ch_Teki1_1_Py(i) - 15 + 25 - 7 * ch_Teki1_1_BkfCnt1_1(i)),
                                                  New Size(30, 7 * ch_Teki1_1_BkfCnt1_1(i))), New Rectangle(New Point(0, 0), New Size(30, 64)),
                                                  GraphicsUnit.Pixel)
                            gr.DrawImage(Me.PicSzak1.Image, ch_Teki1_1_Px(i) - 15, ch_Teki1_1_Py(i) - 15, 60, 60)
                            gr.Dispose()
                            mtx.Dispose()
                        End If
                        ' Slots 16 to 19 build a multi-part figure, and both helper calls run
                        ' before any array value is read for drawing here. The outer pieces spread
                        ' 0.9 + 3.3 = 4.2 px per unit of Rt1_2, and the whole group moves up 2 px
                        ' per unit of Rt1_3.
                        If i >= 16 And i <= 19 Then                                 'ザコ雑魚忍者剣  Call修正20190718　ＯＫ
                            Call Teki1_1_Kaihei2_5(i) : Call Teki1_1_Kaihei9_10(i)
                            ' In the outer pair the left piece sits at X = Px-135-4.2*Rt1_2 and
                            ' the right at Px+15+4.2*Rt1_2, both 150 wide, so they stay mirrored
                            ' about Px+15. With Rt1_2 = 10 the left piece lands at Px-177 and the
                            ' right at Px+57. CInt rounds the Double sum to the nearest integer,
                            ' with ties going to even. Both sit at Y = Py+2-2*Rt1_3.
                            g.DrawImage(Me.PicSzak2_Hou0_5.Image,
                            CInt(ch_Teki1_1_Px(i) - 60 - 75 - (0.9 * ch_Teki1_1_Rt1_2(i)) - (3.3 * ch_Teki1_1_Rt1_2(i))),
                            ch_Teki1_1_Py(i) - 51 + 20 - (2 * ch_Teki1_1_Rt1_3(i)) - 46 + 79, 150, 90)

                            g.DrawImage(Me.PicSzak2_Hou0_6.Image,
                            CInt(ch_Teki1_1_Px(i) - 60 + 75 + (0.9 * ch_Teki1_1_Rt1_2(i)) + (3.3 * ch_Teki1_1_Rt1_2(i))),
                            ch_Teki1_1_Py(i) - 51 + 20 - (2 * ch_Teki1_1_Rt1_3(i)) - 46 + 79, 150, 90)

                            ' Each inner piece is a squeezed strip followed by its 90x132 body.
                            ' The strip's bottom stays at Py-38-2*Rt1_3 and it rises 19 px per
                            ' BkfCnt1_1 step. The inner pieces spread only 0.9 px per Rt1_2 unit,
                            ' so they open more slowly than the outer pair.
                            g.DrawImage(Me.PicSzak2_Hou0_4_Bkf00.Image,
                            CInt(ch_Teki1_1_Px(i) - 30 - 45 - (0.9 * ch_Teki1_1_Rt1_2(i)) + 26),
                            ch_Teki1_1_Py(i) - 51 + 20 - (2 * ch_Teki1_1_Rt1_3(i)) - 46 + 39 - 19 * ch_Teki1_1_BkfCnt1_1(i), 38, 19 * ch_Teki1_1_BkfCnt1_1(i))
                            g.DrawImage(Me.PicSzak2_Hou0_4.Image,
                            CInt(ch_Teki1_1_Px(i) - 30 - 45 - (0.9 * ch_Teki1_1_Rt1_2(i))),
                            ch_Teki1_1_Py(i) - 51 + 20 - (2 * ch_Teki1_1_Rt1_3(i)) - 46, 90, 132)

                            g.DrawImage(Me.PicSzak2_Hou0_4_Bkf00.Image,
                            CInt(ch_Teki1_1_Px(i) - 30 + 45 + (0.9 * ch_Teki1_1_Rt1_2(i)) + 26),
                            ch_Teki1_1_Py(i) - 51 + 20 - (2 * ch_Teki1_1_Rt1_3(i)) - 46 + 39 - 19 * ch_Teki1_1_BkfCnt1_1(i), 38, 19 * ch_Teki1_1_BkfCnt1_1(i))
                            g.DrawImage(Me.PicSzak2_Hou0_4.Image,
                            CInt(ch_Teki1_1_Px(i) - 30 + 45 + (0.9 * ch_Teki1_1_Rt1_2(i))),
                            ch_Teki1_1_Py(i) - 51 + 20 - (2 * ch_Teki1_1_Rt1_3(i)) - 46, 90, 132)

                            ' The left arm rotates by 1.5 degrees per unit of Rt1_10 about
                            ' (Px-35-4.2*Rt1_2, Py+79-2*Rt1_3). That point is the centre of the
                            ' 70x80 image drawn next, so the arm swings around its own middle;
                            ' with Rt1_10 = 10 it turns 15 degrees.
                            Dim grLeft As Graphics
                            Dim mtxLeft As New System.Drawing.Drawing2D.Matrix
                            mtxLeft.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New Point(CInt(ch_Teki1_1_Px(i) - 60 - 75 - (0.9 * ch_Teki1_1_Rt1_2(i)) - (3.3 * ch_Teki1_1_Rt1_2(i)) + 65 + 35),
ch_Teki1_1_Py(i) - 51 + 20 - (2 * ch_Teki1_1_Rt1_3(i)) - 46 + 79 + 37 + 40))
                            grLeft = System.Drawing.Graphics.FromImage(CanvasWork)
                            grLeft.Transform = mtxLeft
                            grLeft.DrawImage(Me.PicSzak2_Hou0_1.Image, CInt(ch_Teki1_1_Px(i) - 60 - 75 - (0.9 * ch_Teki1_1_Rt1_2(i)) - (3.3 * ch_Teki1_1_Rt1_2(i)) + 65),
            ch_Teki1_1_Py(i) - 51 + 20 - (2 * ch_Teki1_1_Rt1_3(i)) - 46 + 79 + 37, 70, 80)
                            ' Inside the band 80 <= Py <= B480-100, the second image is lifted by
                            ' a random 0 to 11 px on each pass through Rnd.Next(12). Outside the
                            ' band it is drawn at the fixed offset and Rnd.Next is not called.
                            ' Both images go through the rotated grLeft, so they turn together.
                            If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                grLeft.DrawImage(Me.PicSzak2_Hou0_3.Image, CInt(ch_Teki1_1_Px(i) - 60 - 75 - (0.9 * ch_Teki1_1_Rt1_2(i)) - (3.3 * ch_Teki1_1_Rt1_2(i)) + 65 + 24),
                ch_Teki1_1_Py(i) - 51 + 20 - (2 * ch_Teki1_1_Rt1_3(i)) - 46 + 79 + 37 + 68 - Rnd.Next(12), 22, 80)
                            Else
                                grLeft.DrawImage(Me.PicSzak2_Hou0_3.Image, CInt(ch_Teki1_1_Px(i) - 60 - 75 - (0.9 * ch_Teki1_1_Rt1_2(i)) - (3.3 * ch_Teki1_1_Rt1_2(i)) + 65 + 24),
                ch_Teki1_1_Py(i) - 51 + 20 - (2 * ch_Teki1_1_Rt1_3(i)) - 46 + 79 + 37 + 68, 22, 80)
                            End If
                            grLeft.Dispose()
                            mtxLeft.Dispose()

                            Dim grRight As Graphics
                            Dim mtxRight As New System.Drawing.Drawing2D.Matrix
                            ' The right arm mirrors the left one. Its angle is negated, and its
                            ' pivot (Px+67+4.2*Rt1_2, Py+79-2*Rt1_3) is the centre of the 70x80
                            ' image at X = Px+32+4.2*Rt1_2.
                            mtxRight.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(i), New Point(CInt(ch_Teki1_1_Px(i) - 60 + 75 + (0.9 * ch_Teki1_1_Rt1_2(i)) + (3.3 * ch_Teki1_1_Rt1_2(i)) + 17 + 35),
ch_Teki1_1_Py(i) - 51 + 20 - (2 * ch_Teki1_1_Rt1_3(i)) - 46 + 79 + 37 + 40))
                            grRight = System.Drawing.Graphics.FromImage(CanvasWork)
                            grRight.Transform = mtxRight
                            grRight.DrawImage(Me.PicSzak2_Hou0_1.Image, CInt(ch_Teki1_1_Px(i) - 60 + 75 + (0.9 * ch_Teki1_1_Rt1_2(i)) + (3.3 * ch_Teki1_1_Rt1_2(i)) + 17),
            ch_Teki1_1_Py(i) - 51 + 20 - (2 * ch_Teki1_1_Rt1_3(i)) - 46 + 79 + 37, 70, 80)
                            If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                grRight.DrawImage(Me.PicSzak2_Hou0_3.Image, CInt(ch_Teki1_1_Px(i) - 60 + 75 + (0.9 * ch_Teki1_1_Rt1_2(i)) + (3.3 * ch_Teki1_1_Rt1_2(i)) + 17 + 24),
                ch_Teki1_1_Py(i) - 51 + 20 - (2 * ch_Teki1_1_Rt1_3(i)) - 46 + 79 + 37 + 68 - Rnd.Next(12), 22, 80)
                            Else
                                grRight.DrawImage(Me.PicSzak2_Hou0_3.Image, CInt(ch_Teki1_1_Px(i) - 60 + 75 + (0.9 * ch_Teki1_1_Rt1_2(i)) + (3.3 * ch_Teki1_1_Rt1_2(i)) + 17 + 24),
                ch_Teki1_1_Py(i) - 51 + 20 - (2 * ch_Teki1_1_Rt1_3(i)) - 46 + 79 + 37 + 68, 22, 80)
                            End If
                            grRight.Dispose()
                            mtxRight.Dispose()

                            ' The centre piece is upright. A 12-wide strip keeps its bottom at
                            ' Py-31 and rises 5 px per BkfCnt1_1 step, then the 90x132 body is
                            ' drawn over it.
                            g.DrawImage(Me.PicSzak2_Hou0_0_Bkf00.Image, ch_Teki1_1_Px(i) + 9,
                      ch_Teki1_1_Py(i) - 51 + 20 - 5 * ch_Teki1_1_BkfCnt1_1(i), 12, 5 * ch_Teki1_1_BkfCnt1_1(i))
                            g.DrawImage(Me.PicSzak2_Hou0_0.Image, ch_Teki1_1_Px(i) - 30,
                            ch_Teki1_1_Py(i) - 51, 90, 132)
                            Dim grCenter As Graphics
                            Dim mtxCenter As New System.Drawing.Drawing2D.Matrix
                            ' The centre arm pivots at (Px+15, Py+14), the middle of the 70x80
                            ' image at (Px-20, Py-26), and turns with the same positive angle as
                            ' the left arm.
                            mtxCenter.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 20 + 35,
ch_Teki1_1_Py(i) - 51 + 25 + 40))
                            grCenter = System.Drawing.Graphics.FromImage(CanvasWork)
                            grCenter.Transform = mtxCenter
                            grCenter.DrawImage(Me.PicSzak2_Hou0_1.Image, ch_Teki1_1_Px(i) - 20,
            ch_Teki1_1_Py(i) - 51 + 25, 70, 80)
                            If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                grCenter.DrawImage(Me.PicSzak2_Hou0_2.Image, ch_Teki1_1_Px(i) - 7,
                ch_Teki1_1_Py(i) - 51 + 25 + 68 - Rnd.Next(12), 44, 58)
                            Else
                                grCenter.DrawImage(Me.PicSzak2_Hou0_2.Image, ch_Teki1_1_Px(i) - 7,
                ch_Teki1_1_Py(i) - 51 + 25 + 68, 44, 58)
                            End If
                            grCenter.Dispose()
                            mtxCenter.Dispose()
                        End If
                        ' Slots 20 to 23 draw only the centre body and arm of the slot 16 to 19
                        ' layout, without its strip, after a single helper call. The arm turns
                        ' +1.5 degrees per Rt1_10 unit.
                        If i >= 20 And i <= 23 Then                                 'ザコ雑魚忍者槍
                            Call Teki1_1_Kaihei9_10(i)
                            g.DrawImage(Me.PicSzak2_Hou0_0.Image, ch_Teki1_1_Px(i) - 30,
                            ch_Teki1_1_Py(i) - 51, 90, 132)
                            Dim gr As Graphics
                            Dim mtx As New System.Drawing.Drawing2D.Matrix
                            mtx.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 20 + 35,
ch_Teki1_1_Py(i) - 51 + 25 + 40))
                            gr = System.Drawing.Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx
                            gr.DrawImage(Me.PicSzak2_Hou0_1.Image, ch_Teki1_1_Px(i) - 20,
                     ch_Teki1_1_Py(i) - 51 + 25, 70, 80)
                            If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                gr.DrawImage(Me.PicSzak2_Hou0_2.Image, ch_Teki1_1_Px(i) - 7,
ch_Teki1_1_Py(i) - 51 + 25 + 68 - Rnd.Next(12), 44, 58)
                            Else
                                gr.DrawImage(Me.PicSzak2_Hou0_2.Image, ch_Teki1_1_Px(i) - 7,
                     ch_Teki1_1_Py(i) - 51 + 25 + 68, 44, 58)
                            End If
                            gr.Dispose()
                            mtx.Dispose()
                        End If
                        ' Slots 24 to 27 match slots 20 to 23, except that the arm turns the other
                        ' way at -1.5 degrees per unit.
                        If i >= 24 And i <= 27 Then                                 'ザコ雑魚忍者槍
                            Call Teki1_1_Kaihei9_10(i)
                            g.DrawImage(Me.PicSzak2_Hou0_0.Image, ch_Teki1_1_Px(i) - 30,
                    ch_Teki1_1_Py(i) - 51, 90, 132)
                            Dim gr As Graphics
                            Dim mtx As New System.Drawing.Drawing2D.Matrix
                            mtx.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 20 + 35,
ch_Teki1_1_Py(i) - 51 + 25 + 40))
                            gr = System.Drawing.Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx
                            gr.DrawImage(Me.PicSzak2_Hou0_1.Image, ch_Teki1_1_Px(i) - 20,
                    ch_Teki1_1_Py(i) - 51 + 25, 70, 80)
                            If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                gr.DrawImage(Me.PicSzak2_Hou0_2.Image, ch_Teki1_1_Px(i) - 7,
ch_Teki1_1_Py(i) - 51 + 25 + 68 - Rnd.Next(12), 44, 58)
                            Else
                                gr.DrawImage(Me.PicSzak2_Hou0_2.Image, ch_Teki1_1_Px(i) - 7,
                     ch_Teki1_1_Py(i) - 51 + 25 + 68, 44, 58)
                            End If
                            gr.Dispose()
                            mtx.Dispose()
                        End If
                        ' Slots 28 to 33 draw the slot 4 to 9 sprite through the untransformed g,
                        ' so it stays upright whatever the angle array holds.
                        If i >= 28 And i <= 33 Then                                 'ザコ忍者青
                            g.DrawImage(Me.PicSzak2_Bkf00.Image,
                                            New Rectangle(New Point(ch_Teki1_1_Px(i) - 9, ch_Teki1_1_Py(i) - 25 + 18 - 10 * ch_Teki1_1_BkfCnt1_1(i)),
                                                      New Size(48, 10 * ch_Teki1_1_BkfCnt1_1(i))), New Rectangle(New Point(0, 0), New Size(48, 82)),
                                                      GraphicsUnit.Pixel)
                            g.DrawImage(Me.PicSzak2.Image, ch_Teki1_1_Px(i) - 20,
                            ch_Teki1_1_Py(i) - 25, 70, 80)
                        End If
                        ' Slots 34 to 36 draw an upright centre body like slots 0 to 3, whose
                        ' strip grows 8 px per step. It is flanked by a 60x60 pair that spreads
                        ' 0.7 px per Rt1_2 unit, a 72x362 pair that spreads a further 4.4 px per
                        ' Rt1_3 unit and moves down 4 px per Rt1_4 unit, and two rotating arms.
                        If i >= 34 And i <= 36 Then             'Call修正20190720　ＯＫ
                            Call Teki1_1_Kaihei2_8(i) : Call Teki1_1_Kaihei9_10(i)
                            g.DrawImage(Me.PicSzak1_Bkf00.Image,
                            New Rectangle(New Point(ch_Teki1_1_Px(i), ch_Teki1_1_Py(i) - 15 + 25 - 8 * ch_Teki1_1_BkfCnt1_1(i)),
                                      New Size(30, 8 * ch_Teki1_1_BkfCnt1_1(i))), New Rectangle(New Point(0, 0), New Size(30, 64)),
                                      GraphicsUnit.Pixel)
                            g.DrawImage(Me.PicSzak1.Image, ch_Teki1_1_Px(i) - 15, ch_Teki1_1_Py(i) - 15, 60, 60)
                            ' The left flank strip sits 19 px into its part, keeps its bottom at
                            ' Py-29 and rises 15 px per BkfCnt1_1 step. The two flanks draw from
                            ' different picture controls (Bzak0_1 and Bzak0_2) but share one strip
                            ' control.
                            g.DrawImage(Me.PicSt1_Bzak0_1_Bkf00.Image,
                           CInt(ch_Teki1_1_Px(i) - 15 - 30 - (0.7 * ch_Teki1_1_Rt1_2(i)) + 19),
                           ch_Teki1_1_Py(i) - 15 - 26 + 12 - 15 * ch_Teki1_1_BkfCnt1_1(i), 22, 15 * ch_Teki1_1_BkfCnt1_1(i))
                            g.DrawImage(Me.PicSt1_Bzak0_1.Image, CInt(ch_Teki1_1_Px(i) - 15 - 30 - (0.7 * ch_Teki1_1_Rt1_2(i))),
                            ch_Teki1_1_Py(i) - 15 - 26, 60, 60)
                            g.DrawImage(Me.PicSt1_Bzak0_1_Bkf00.Image,
                            CInt(ch_Teki1_1_Px(i) - 15 + 30 + (0.7 * ch_Teki1_1_Rt1_2(i)) + 19),
ch_Teki1_1_Py(i) - 15 - 26 + 12 - 15 * ch_Teki1_1_BkfCnt1_1(i), 22, 15 * ch_Teki1_1_BkfCnt1_1(i))
                            g.DrawImage(Me.PicSt1_Bzak0_2.Image, CInt(ch_Teki1_1_Px(i) - 15 + 30 + (0.7 * ch_Teki1_1_Rt1_2(i))),
                    ch_Teki1_1_Py(i) - 15 - 26, 60, 60)
                            ' The tall pair is mirrored about Px+15: left X =
                            ' Px-57-0.7*Rt1_2-4.4*Rt1_3 and right X = Px+15+0.7*Rt1_2+4.4*Rt1_3,
                            ' each 72 wide. With Rt1_2 = 0, Rt1_3 = 5 and Rt1_4 = 0 they sit at
                            ' Px-79 and Px+37, with their tops at Py-142.
                            g.DrawImage(Me.PicSt1_Bzak0_3.Image, CInt(ch_Teki1_1_Px(i) - 21 - 36 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (4.4 * ch_Teki1_1_Rt1_3(i))),
                    ch_Teki1_1_Py(i) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(i), 72, 362)
                            g.DrawImage(Me.PicSt1_Bzak0_3.Image, CInt(ch_Teki1_1_Px(i) - 21 + 36 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (4.4 * ch_Teki1_1_Rt1_3(i))),
ch_Teki1_1_Py(i) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(i), 72, 362)
                            Dim grLeft As Graphics
                            Dim mtxLeft As New System.Drawing.Drawing2D.Matrix
                            ' The pivot is the tall part's X plus 36, at Y = Py-10+4*Rt1_4. That
                            ' is the centre of the 32x60 image at (tall X + 20, Py-40+4*Rt1_4), so
                            ' the arm follows the tall part and turns about its own middle.
                            mtxLeft.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New Point(CInt(ch_Teki1_1_Px(i) - 21 - 36 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (4.4 * ch_Teki1_1_Rt1_3(i)) + 20 + 16),
ch_Teki1_1_Py(i) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(i) + 102 + 30))
                            grLeft = System.Drawing.Graphics.FromImage(CanvasWork)
                            grLeft.Transform = mtxLeft
                            grLeft.DrawImage(Me.PicSt1_Bzak0_4.Image, CInt(ch_Teki1_1_Px(i) - 21 - 36 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (4.4 * ch_Teki1_1_Rt1_3(i)) + 20),
                        ch_Teki1_1_Py(i) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(i) + 102, 32, 60)
                            ' This uses the same band test as above: the 12x44 piece jitters
                            ' upward by 0 to 11 px only while Py is inside 80 to B480-100.
                            If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                grLeft.DrawImage(Me.PicSt1_Bzak0_5.Image, CInt(ch_Teki1_1_Px(i) - 21 - 36 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (4.4 * ch_Teki1_1_Rt1_3(i)) + 30),
            ch_Teki1_1_Py(i) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(i) + 102 + 44 - Rnd.Next(12), 12, 44)
                            Else
                                grLeft.DrawImage(Me.PicSt1_Bzak0_5.Image, CInt(ch_Teki1_1_Px(i) - 21 - 36 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (4.4 * ch_Teki1_1_Rt1_3(i)) + 30),
            ch_Teki1_1_Py(i) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(i) + 102 + 44, 12, 44)
                            End If
                            grLeft.Dispose()
                            mtxLeft.Dispose()

                            Dim grRight As Graphics
                            Dim mtxRight As New System.Drawing.Drawing2D.Matrix
                            ' The right arm uses the same geometry, measured from the right tall
                            ' part, with the angle negated.
                            mtxRight.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(i), New Point(CInt(ch_Teki1_1_Px(i) - 21 + 36 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (4.4 * ch_Teki1_1_Rt1_3(i)) + 20 + 16),
ch_Teki1_1_Py(i) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(i) + 102 + 30))
                            grRight = System.Drawing.Graphics.FromImage(CanvasWork)
                            grRight.Transform = mtxRight
                            grRight.DrawImage(Me.PicSt1_Bzak0_4.Image, CInt(ch_Teki1_1_Px(i) - 21 + 36 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (4.4 * ch_Teki1_1_Rt1_3(i)) + 20),
                ch_Teki1_1_Py(i) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(i) + 102, 32, 60)
                            If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                grRight.DrawImage(Me.PicSt1_Bzak0_5.Image, CInt(ch_Teki1_1_Px(i) - 21 + 36 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (4.4 * ch_Teki1_1_Rt1_3(i)) + 30),
            ch_Teki1_1_Py(i) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(i) + 102 + 44 - Rnd.Next(12), 12, 44)
                            Else
                                grRight.DrawImage(Me.PicSt1_Bzak0_5.Image, CInt(ch_Teki1_1_Px(i) - 21 + 36 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (4.4 * ch_Teki1_1_Rt1_3(i)) + 30),
            ch_Teki1_1_Py(i) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(i) + 102 + 44, 12, 44)
                            End If
                            grRight.Dispose()
                            mtxRight.Dispose()
                        End If
                        ' Slots 37 to 39 draw an upright 70x170 body on g. Then a 60x60 image and
                        ' a 34x58 piece are drawn, both rotated about (Px+15, Py+15), the centre
                        ' of the 60x60 image, so the piece swings with it.
                        If i >= 37 And i <= 39 Then             'Call修正20190721　ＯＫ
                            Call Teki1_1_Kaihei9_10(i) : g.DrawImage(Me.PicSt1_Bzak0_6.Image, ch_Teki1_1_Px(i) - 20,
                                    ch_Teki1_1_Py(i) - 70, 70, 170)                     'Call修正20190721　ＯＫ
                            Dim gr As Graphics
                            Dim mtx As New System.Drawing.Drawing2D.Matrix
                            mtx.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 15 + 30,
ch_Teki1_1_Py(i) - 15 + 30))
                            gr = System.Drawing.Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx
                            gr.DrawImage(Me.PicSzak1.Image, ch_Teki1_1_Px(i) - 15,
                    ch_Teki1_1_Py(i) - 15, 60, 60)
                            If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                gr.DrawImage(Me.PicSt1_Bzak0_7.Image, ch_Teki1_1_Px(i) - 2,
ch_Teki1_1_Py(i) - 15 + 52 - Rnd.Next(12), 34, 58)
                            Else
                                gr.DrawImage(Me.PicSt1_Bzak0_7.Image, ch_Teki1_1_Px(i) - 2,
                    ch_Teki1_1_Py(i) - 15 + 52, 34, 58)
                            End If
                            gr.Dispose()
                            mtx.Dispose()
                        End If
                        ' Slots 40 to 42 repeat slots 37 to 39 with the rotation reversed.
                        If i >= 40 And i <= 42 Then             'Call修正20190721　ＯＫ
                            Call Teki1_1_Kaihei9_10(i) : g.DrawImage(Me.PicSt1_Bzak0_6.Image, ch_Teki1_1_Px(i) - 20,
                         ch_Teki1_1_Py(i) - 70, 70, 170)
                            Dim gr As Graphics
                            Dim mtx As New System.Drawing.Drawing2D.Matrix
                            mtx.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 15 + 30,
ch_Teki1_1_Py(i) - 15 + 30))
                            gr = System.Drawing.Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx
                            gr.DrawImage(Me.PicSzak1.Image, ch_Teki1_1_Px(i) - 15,
ch_Teki1_1_Py(i) - 15, 60, 60)
                            If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                gr.DrawImage(Me.PicSt1_Bzak0_7.Image, ch_Teki1_1_Px(i) - 2,
ch_Teki1_1_Py(i) - 15 + 52 - Rnd.Next(12), 34, 58)
                            Else
                                gr.DrawImage(Me.PicSt1_Bzak0_7.Image, ch_Teki1_1_Px(i) - 2,
ch_Teki1_1_Py(i) - 15 + 52, 34, 58)
                            End If
                            gr.Dispose()
                            mtx.Dispose()
                        End If
                        ' Slots 43 to 47 draw a large symmetric group in which every left and
                        ' right pair is mirrored about Px+15. Pairs spread 0.7 px per Rt1_2 unit,
                        ' and outer parts spread a further 4.5 px per Rt1_3 unit and 4.3 px per
                        ' Rt1_4 unit. The Bzak1_1 pair also moves down 2 px per Rt1_2 unit, so it
                        ' drops as it spreads.
                        If i >= 43 And i <= 47 Then                                                     '青忍者３体手裏剣
                            Call Teki1_1_Kaihei2_8(i) : Call Teki1_1_Kaihei9_10(i)
                            g.DrawImage(Me.PicSt1_Bzak1_1.Image,
                                CInt(ch_Teki1_1_Px(i) - 10 - 25 - (0.7 * ch_Teki1_1_Rt1_2(i))),
                                ch_Teki1_1_Py(i) - 15 + 42 - 20 + 2 * ch_Teki1_1_Rt1_2(i), 50, 60)
                            g.DrawImage(Me.PicSt1_Bzak1_1.Image,
                    CInt(ch_Teki1_1_Px(i) - 10 + 25 + (0.7 * ch_Teki1_1_Rt1_2(i))),
                    ch_Teki1_1_Py(i) - 15 + 42 - 20 + 2 * ch_Teki1_1_Rt1_2(i), 50, 60)
                            ' The centre strip is 10 wide at Px+10, keeps its bottom at Py+11 and
                            ' grows 4 px per BkfCnt1_1 step. The centre 60x60 body drawn next lies
                            ' over it.
                            g.DrawImage(Me.PicSt1_Bzak1_0_Bkf00.Image,
                         ch_Teki1_1_Px(i) + 10,
                         ch_Teki1_1_Py(i) - 15 + 26 - 4 * ch_Teki1_1_BkfCnt1_1(i), 10, 4 * ch_Teki1_1_BkfCnt1_1(i))
                            g.DrawImage(Me.PicSzak1.Image, ch_Teki1_1_Px(i) - 15,
                            ch_Teki1_1_Py(i) - 15, 60, 60)
                            ' The flank strips use different inner offsets, +39 on the left and +9
                            ' on the right. This puts their centres at Px-0.7*Rt1_2 and
                            ' Px+30+0.7*Rt1_2, mirror images about Px+15. Their bottoms stay at
                            ' Py-14 and they rise 9 px per step.
                            g.DrawImage(Me.PicSt1_Bzak1_0_Bkf01.Image,
                                CInt(ch_Teki1_1_Px(i) - 15 - 30 - (0.7 * ch_Teki1_1_Rt1_2(i)) + 24 + 15),
            ch_Teki1_1_Py(i) - 15 - 27 + 28 - 9 * ch_Teki1_1_BkfCnt1_1(i), 12, 9 * ch_Teki1_1_BkfCnt1_1(i))
                            g.DrawImage(Me.PicSzak1.Image, CInt(ch_Teki1_1_Px(i) - 15 - 30 - (0.7 * ch_Teki1_1_Rt1_2(i))),
            ch_Teki1_1_Py(i) - 15 - 27, 60, 60)
                            g.DrawImage(Me.PicSt1_Bzak1_0_Bkf01.Image,
                CInt(ch_Teki1_1_Px(i) - 15 + 30 + (0.7 * ch_Teki1_1_Rt1_2(i)) + 24 - 15),
            ch_Teki1_1_Py(i) - 15 - 27 + 28 - 9 * ch_Teki1_1_BkfCnt1_1(i), 12, 9 * ch_Teki1_1_BkfCnt1_1(i))
                            g.DrawImage(Me.PicSzak1.Image,
                            CInt(ch_Teki1_1_Px(i) - 15 + 30 + (0.7 * ch_Teki1_1_Rt1_2(i))),
                            ch_Teki1_1_Py(i) - 15 - 27, 60, 60)
                            g.DrawImage(Me.PicSt1_Bzak1_2.Image, CInt(ch_Teki1_1_Px(i) - 15 - 30 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (4.5 * ch_Teki1_1_Rt1_3(i))),
                            ch_Teki1_1_Py(i) - 15 - 27 - 40, 60, 120)
                            g.DrawImage(Me.PicSt1_Bzak1_2.Image, CInt(ch_Teki1_1_Px(i) - 15 + 30 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (4.5 * ch_Teki1_1_Rt1_3(i))),
            ch_Teki1_1_Py(i) - 15 - 27 - 40, 60, 120)
                            ' The 30x200 pair starts at Py-18, below the 80x240 pair at Py-176,
                            ' and each piece takes its partner part's X plus 25.
                            g.DrawImage(Me.PicSt1_Bzak1_4.Image, CInt(ch_Teki1_1_Px(i) - 25 - 40 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (4.5 * ch_Teki1_1_Rt1_3(i)) - (4.3 * ch_Teki1_1_Rt1_4(i)) + 25),
                    ch_Teki1_1_Py(i) - 15 - 27 - 40 - 94 + 158, 30, 200)
                            g.DrawImage(Me.PicSt1_Bzak1_4.Image, CInt(ch_Teki1_1_Px(i) - 25 + 40 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (4.5 * ch_Teki1_1_Rt1_3(i)) + (4.3 * ch_Teki1_1_Rt1_4(i)) + 25),
                    ch_Teki1_1_Py(i) - 15 - 27 - 40 - 94 + 158, 30, 200)
                            ' The left 80x240 part is drawn before the left arm, and the right one
                            ' only after the left arm is finished. Each arm therefore paints over
                            ' its own part, while the right part can cover the left arm where they
                            ' overlap.
                            g.DrawImage(Me.PicSt1_Bzak1_3.Image, CInt(ch_Teki1_1_Px(i) - 25 - 40 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (4.5 * ch_Teki1_1_Rt1_3(i)) - (4.3 * ch_Teki1_1_Rt1_4(i))),
                           ch_Teki1_1_Py(i) - 15 - 27 - 40 - 94, 80, 240)
                            Dim grLeft As Graphics
                            Dim mtxLeft As New System.Drawing.Drawing2D.Matrix
                            ' The pivot (part X + 40, Py-69) is the centre of the 30x60 image at
                            ' (part X + 25, Py-99), so the arm turns about its middle as the part
                            ' spreads.
                            mtxLeft.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New Point(CInt(ch_Teki1_1_Px(i) - 25 - 40 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (4.5 * ch_Teki1_1_Rt1_3(i)) - (4.3 * ch_Teki1_1_Rt1_4(i)) + 25 + 15),
    ch_Teki1_1_Py(i) - 15 - 27 - 40 - 94 + 77 + 30))
                            grLeft = System.Drawing.Graphics.FromImage(CanvasWork)
                            grLeft.Transform = mtxLeft
                            grLeft.DrawImage(Me.PicSt1_Bzak1_5.Image, CInt(ch_Teki1_1_Px(i) - 25 - 40 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (4.5 * ch_Teki1_1_Rt1_3(i)) - (4.3 * ch_Teki1_1_Rt1_4(i)) + 25),
                ch_Teki1_1_Py(i) - 15 - 27 - 40 - 94 + 77, 30, 60)
                            If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                grLeft.DrawImage(Me.PicSt1_Bzak1_6.Image, CInt(ch_Teki1_1_Px(i) - 25 - 40 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (4.5 * ch_Teki1_1_Rt1_3(i)) - (4.3 * ch_Teki1_1_Rt1_4(i)) + 25 + 6),
                    ch_Teki1_1_Py(i) - 15 - 27 - 40 - 94 + 77 + 41 - Rnd.Next(12), 18, 36)
                            Else
                                grLeft.DrawImage(Me.PicSt1_Bzak1_6.Image, CInt(ch_Teki1_1_Px(i) - 25 - 40 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (4.5 * ch_Teki1_1_Rt1_3(i)) - (4.3 * ch_Teki1_1_Rt1_4(i)) + 25 + 6),
                    ch_Teki1_1_Py(i) - 15 - 27 - 40 - 94 + 77 + 41, 18, 36)
                            End If
                            grLeft.Dispose()
                            mtxLeft.Dispose()
                            g.DrawImage(Me.PicSt1_Bzak1_3.Image,
                                    CInt(ch_Teki1_1_Px(i) - 25 + 40 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (4.5 * ch_Teki1_1_Rt1_3(i)) + (4.3 * ch_Teki1_1_Rt1_4(i))),
                                    ch_Teki1_1_Py(i) - 15 - 27 - 40 - 94, 80, 240)
                            Dim grRight As Graphics
                            Dim mtxRight As New System.Drawing.Drawing2D.Matrix
                            mtxRight.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(i), New Point(CInt(ch_Teki1_1_Px(i) - 25 + 40 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (4.5 * ch_Teki1_1_Rt1_3(i)) + (4.3 * ch_Teki1_1_Rt1_4(i)) + 25 + 15),
                    ch_Teki1_1_Py(i) - 15 - 27 - 40 - 94 + 77 + 30))
                            grRight = System.Drawing.Graphics.FromImage(CanvasWork)
                            grRight.Transform = mtxRight
                            grRight.DrawImage(Me.PicSt1_Bzak1_5.Image, CInt(ch_Teki1_1_Px(i) - 25 + 40 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (4.5 * ch_Teki1_1_Rt1_3(i)) + (4.3 * ch_Teki1_1_Rt1_4(i)) + 25),
                    ch_Teki1_1_Py(i) - 15 - 27 - 40 - 94 + 77, 30, 60)
                            If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                grRight.DrawImage(Me.PicSt1_Bzak1_6.Image, CInt(ch_Teki1_1_Px(i) - 25 + 40 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (4.5 * ch_Teki1_1_Rt1_3(i)) + (4.3 * ch_Teki1_1_Rt1_4(i)) + 25 + 6),
            ch_Teki1_1_Py(i) - 15 - 27 - 40 - 94 + 77 + 41 - Rnd.Next(12), 18, 36)
                            Else
                                grRight.DrawImage(Me.PicSt1_Bzak1_6.Image, CInt(ch_Teki1_1_Px(i) - 25 + 40 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (4.5 * ch_Teki1_1_Rt1_3(i)) + (4.3 * ch_Teki1_1_Rt1_4(i)) + 25 + 6),
            ch_Teki1_1_Py(i) - 15 - 27 - 40 - 94 + 77 + 41, 18, 36)
                            End If
                            grRight.Dispose()
                            mtxRight.Dispose()
                            ' A second, higher 80x240 pair is drawn last, over everything else in
                            ' this group. It spreads only 1.3 px per Rt1_3 unit, rises 4 px per
                            ' unit and starts at Py-223-4*Rt1_3. Its 30-wide strip keeps its
                            ' bottom at Py-128-4*Rt1_3 and grows 21 px per BkfCnt1_1 step, so
                            ' BkfCnt1_1 = 2 gives a 42 px strip.
                            g.DrawImage(Me.PicSt1_Bzak1_3_Bkf00.Image,
                        CInt(ch_Teki1_1_Px(i) - 25 - 40 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (1.3 * ch_Teki1_1_Rt1_3(i)) + 25),
        ch_Teki1_1_Py(i) - 15 - 27 - 40 - 181 + 40 - (4 * ch_Teki1_1_Rt1_3(i)) + 95 - 21 * ch_Teki1_1_BkfCnt1_1(i), 30, 21 * ch_Teki1_1_BkfCnt1_1(i))
                            g.DrawImage(Me.PicSt1_Bzak1_3.Image,
                        CInt(ch_Teki1_1_Px(i) - 25 - 40 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (1.3 * ch_Teki1_1_Rt1_3(i))),
        ch_Teki1_1_Py(i) - 15 - 27 - 40 - 181 + 40 - (4 * ch_Teki1_1_Rt1_3(i)), 80, 240)
                            g.DrawImage(Me.PicSt1_Bzak1_3_Bkf00.Image,
                        CInt(ch_Teki1_1_Px(i) - 25 + 40 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (1.3 * ch_Teki1_1_Rt1_3(i)) + 25),
        ch_Teki1_1_Py(i) - 15 - 27 - 40 - 181 + 40 - (4 * ch_Teki1_1_Rt1_3(i)) + 95 - 21 * ch_Teki1_1_BkfCnt1_1(i), 30, 21 * ch_Teki1_1_BkfCnt1_1(i))
                            g.DrawImage(Me.PicSt1_Bzak1_3.Image,
                        CInt(ch_Teki1_1_Px(i) - 25 + 40 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (1.3 * ch_Teki1_1_Rt1_3(i))),
        ch_Teki1_1_Py(i) - 15 - 27 - 40 - 181 + 40 - (4 * ch_Teki1_1_Rt1_3(i)), 80, 240)
                        End If
                        ' Nothing is drawn for slot 56 here; the canvas and the index go to
                        ' DisplayTeki_56_St1.
                        If i = 56 Then
                            Call DisplayTeki_56_St1(CanvasWork, i)                                      'No.56   一つ目  石（おでん刺し-)	Call修正20190802　ＯＫ
                        End If
                    End If
                    ' This is its own If rather than an Else, so the status is read again after
                    ' any drawing branch has run, and only positive values reach the call.
                    If ch_Teki1_1_BonBon(i) > 0 Then                                '■要注意# 20200803
                        Call Ptn_ch_Teki1_1_BonBon_Cnt(i)
                    End If
                End If
            Next
        End If
		' Only g is left to release here, since every per-part Graphics and Matrix was disposed
		' inside its branch.
		g.Dispose()
    End Sub
End Class
