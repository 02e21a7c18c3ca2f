' Draws slots 0 to 56 of the ch_Teki1_1 arrays onto a caller-supplied bitmap, but only while
' m_Back_No is 2. For each active slot whose BonBon value is 0, the slot index picks one fixed
' assembly of images. The per-slot arrays Px, Py, BkfCnt1_1, Rt1_2, Rt1_3, Rt1_4, Rt1_10 and Mr1_1
' decide where each piece lands, how tall the strips are and how far pieces turn.
' Teki1_1_Kaihei2_6 and Teki1_1_Kaihei9_10 run before the pieces that read those values, slot 56
' is passed to DisplayTeki_56_St2, and slots with BonBon above zero go to
' Ptn_ch_Teki1_1_BonBon_Cnt. Unrotated pieces share one Graphics. Each rotated piece gets its own
' Graphics and Matrix, created and disposed around it.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws every qualifying slot onto CanvasWork, which is only drawn on here and is never
    ''' replaced or disposed. The per-slot arrays need at least 57 entries. Every position is (Px,
    ''' Py) plus fixed pixel offsets. Most assemblies are built as mirrored pairs around x = Px +
    ''' 15, which is the centre of the 80-pixel-wide body drawn from Px - 25.
    ''' </summary>
    Private Sub DisplayTeki_0_56_St2(ByVal CanvasWork As System.Drawing.Bitmap)
        ' Returns before any Graphics is created when m_Back_No is not exactly 2, so that path
        ' draws nothing and has nothing to dispose.
        If m_Back_No <> 2 Then Exit Sub
        ' g keeps the identity transform for the whole loop and is shared by every unrotated piece
        ' of every slot. It is disposed once, after the loop. Rotated pieces never go through g,
        ' so giving g a Transform here would skew every later slot.
        Dim g As Graphics = Graphics.FromImage(CanvasWork)

        Dim i As Integer
        ' Slots are visited in index order, so where two slots overlap, the higher one is painted
        ' over the lower one. Indices 8, 9 and 47 to 55 match none of the range tests below, so
        ' this routine draws nothing for them even when active. Their BonBon handling at the end
        ' still runs.
        For i = 0 To 56
            ' Only the exact value 1 counts as active. Any other value skips the slot entirely,
            ' including the BonBon call further down.
            If ch_Teki1_1_Active(i) = 1 Then
                ' Pieces are drawn only while BonBon is exactly 0. The range tests below do not
                ' overlap, so a slot gets at most one assembly. Slot 56 falls in none of the
                ' ranges and instead gets its own call.
                If ch_Teki1_1_BonBon(i) = 0 Then 'BonBonÇ≈Ç»Ç¢Ç∆Ç´
                    ' Slots 0 to 7 get three BkfCnt1_1-scaled strips behind an upright 80 by 80
                    ' PicSzak3 body, all drawn through g without rotation. Each strip keeps its
                    ' bottom edge fixed and grows upward as BkfCnt1_1 rises.
                    If i >= 0 And i <= 7 Then
                        ' This strip is 22 wide, centred on x = Px + 15, with its bottom fixed at
                        ' Py - 8 (the body top plus 17). Example: Px 100, Py 200 and BkfCnt1_1 3
                        ' give a 22 by 15 strip at (104, 177) that ends at y 192. BkfCnt1_1 0
                        ' gives zero height.
                        g.DrawImage( _
                            PicSzak3_Bkf00.Image, _
                            ch_Teki1_1_Px(i) + 4, _
                            ch_Teki1_1_Py(i) - 25 + 17 - 5 * ch_Teki1_1_BkfCnt1_1(i), _
                            22, 5 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        ' This is the left of two narrow strips: 8 wide at x = Px - 8, 10 pixels
                        ' tall per BkfCnt1_1 step, with its bottom fixed at Py + 2. The right one
                        ' is at Px + 30, so the centres Px - 4 and Px + 34 straddle the body
                        ' centre Px + 15 evenly.
                        g.DrawImage( _
                            PicSzak3_Bkf01.Image, _
                            ch_Teki1_1_Px(i) + 11 - 19, _
                            ch_Teki1_1_Py(i) - 25 + 27 - 10 * ch_Teki1_1_BkfCnt1_1(i), _
                            8, 10 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g.DrawImage( _
                            PicSzak3_Bkf01.Image, _
                            ch_Teki1_1_Px(i) + 11 + 19, _
                            ch_Teki1_1_Py(i) - 25 + 27 - 10 * ch_Teki1_1_BkfCnt1_1(i), _
                            8, 10 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        ' The body is drawn last so it covers the lower parts of the strips. Its
                        ' 80 by 80 frame spans Px - 25 to Px + 55, which puts its centre at (Px +
                        ' 15, Py + 15), the point the rotated variants below pivot on.
                        g.DrawImage( _
                            PicSzak3.Image, _
                            ch_Teki1_1_Px(i) - 25, _
                            ch_Teki1_1_Py(i) - 25, _
                            80, 80 _
                        )
                    End If
                    ' Slots 10 to 12 use the same four pieces and offsets as slots 0 to 7, but
                    ' draw them through a rotated Graphics so the whole group turns as one.
                    If i >= 10 And i <= 12 Then
                        Dim mx1 As New System.Drawing.Drawing2D.Matrix
                        Dim g1 As System.Drawing.Graphics
                        ' The angle is 180 plus Mr1_1 degrees: Mr1_1 = 0 draws the group upside
                        ' down, and Mr1_1 = 30 gives 210 degrees. GDI+ turns positive angles
                        ' clockwise on screen because y grows downward. The pivot (Px + 15, Py +
                        ' 15) is the body centre, so the body turns in place instead of swinging
                        ' off its position.
                        mx1.RotateAt(180 + ch_Teki1_1_Mr1_1(i), New System.Drawing.Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                        g1 = System.Drawing.Graphics.FromImage(CanvasWork)
                        ' The transform lives only on g1, so all four parts of this group rotate
                        ' together. The parts drawn through g, which keeps the
                        ' identity transform, are never rotated.
                        g1.Transform = mx1
                        ' The offsets match the upright case, and the rotation maps them through
                        ' the body centre. With Mr1_1 = 0, a strip whose base was at Py - 8 ends
                        ' up with its base at Py + 38, growing downward.
                        g1.DrawImage( _
                            PicSzak3_Bkf00.Image, _
                            ch_Teki1_1_Px(i) + 4, _
                            ch_Teki1_1_Py(i) - 25 + 17 - 5 * ch_Teki1_1_BkfCnt1_1(i), _
                            22, 5 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g1.DrawImage( _
                            PicSzak3_Bkf01.Image, _
                            ch_Teki1_1_Px(i) + 11 - 19, _
                            ch_Teki1_1_Py(i) - 25 + 27 - 10 * ch_Teki1_1_BkfCnt1_1(i), _
                            8, 10 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g1.DrawImage( _
                            PicSzak3_Bkf01.Image, _
                            ch_Teki1_1_Px(i) + 11 + 19, _
                            ch_Teki1_1_Py(i) - 25 + 27 - 10 * ch_Teki1_1_BkfCnt1_1(i), _
                            8, 10 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g1.DrawImage( _
                            PicSzak3.Image, _
                            ch_Teki1_1_Px(i) - 25, _
                            ch_Teki1_1_Py(i) - 25, _
                            80, 80 _
                        )
                        ' g1 and mx1 are released as soon as the group is drawn, so every slot
                        ' starts from a fresh Graphics and Matrix and no turn carries over to the
                        ' next slot.
                        g1.Dispose()
                        mx1.Dispose()
                    End If
                    ' Slots 13 to 15 repeat the slot 10 to 12 drawing exactly, with the same 180 +
                    ' Mr1_1 angle and the same pivot. Any visible difference between the two
                    ' ranges comes only from the values stored in their array entries.
                    If i >= 13 And i <= 15 Then
                        Dim mx2 As New System.Drawing.Drawing2D.Matrix
                        Dim g2 As System.Drawing.Graphics
                        mx2.RotateAt(180 + ch_Teki1_1_Mr1_1(i), New System.Drawing.Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                        g2 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g2.Transform = mx2
                        g2.DrawImage( _
                            PicSzak3_Bkf00.Image, _
                            ch_Teki1_1_Px(i) + 4, _
                            ch_Teki1_1_Py(i) - 25 + 17 - 5 * ch_Teki1_1_BkfCnt1_1(i), _
                            22, 5 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g2.DrawImage( _
                            PicSzak3_Bkf01.Image, _
                            ch_Teki1_1_Px(i) + 11 - 19, _
                            ch_Teki1_1_Py(i) - 25 + 27 - 10 * ch_Teki1_1_BkfCnt1_1(i), _
                            8, 10 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g2.DrawImage( _
                            PicSzak3_Bkf01.Image, _
                            ch_Teki1_1_Px(i) + 11 + 19, _
                            ch_Teki1_1_Py(i) - 25 + 27 - 10 * ch_Teki1_1_BkfCnt1_1(i), _
                            8, 10 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g2.DrawImage( _
                            PicSzak3.Image, _
                            ch_Teki1_1_Px(i) - 25, _
                            ch_Teki1_1_Py(i) - 25, _
                            80, 80 _
                        )
                        g2.Dispose()
                        mx2.Dispose()
                    End If
                    ' Slots 16 to 19 draw a larger assembly through g, symmetric about x = Px +
                    ' 15. Rt1_2 pushes paired parts outward, and Rt1_3 moves some pieces down and
                    ' others further out. Two fans of three strips each, turned by -16, 0 and +16
                    ' degrees, sit on the outer parts.
                    If i >= 16 And i <= 19 Then
                        ' Teki1_1_Kaihei2_6 runs before anything is drawn, so every position below
                        ' reads the Rt1_2 and Rt1_3 values as that call leaves them for this slot.
                        Call Teki1_1_Kaihei2_6(i) 'âÒï˙âÒêî
                        ' The left PicSt2_Bzak0_1 (50 by 60) sits at x = Px - 35 - 0.5 Rt1_2, y =
                        ' Py + 4 + 2.5 Rt1_3. CInt rounds halves to even. Example: Px 100 and
                        ' Rt1_2 5 give 62.5, rounded to 62. The right copy at Px + 15 + 0.5 Rt1_2
                        ' gives 117.5, rounded to 118. The centres 87 and 143 average to 115,
                        ' which is Px + 15.
                        g.DrawImage( _
                            PicSt2_Bzak0_1.Image, _
                            CInt(ch_Teki1_1_Px(i) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(i)), _
                            CInt(ch_Teki1_1_Py(i) - 25 + 54 - 25 + 2.5 * ch_Teki1_1_Rt1_3(i)), _
                            50, 60 _
                        )
                        g.DrawImage( _
                            PicSt2_Bzak0_1.Image, _
                            CInt(ch_Teki1_1_Px(i) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(i)), _
                            CInt(ch_Teki1_1_Py(i) - 25 + 54 - 25 + 2.5 * ch_Teki1_1_Rt1_3(i)), _
                            50, 60 _
                        )
                        ' This strip is 16 wide at Px + 7, so it is centred on Px + 15. Its bottom
                        ' is fixed at Py - 11 and it grows 7 pixels per BkfCnt1_1. It is drawn
                        ' before PicSzak4 so the body covers its base.
                        g.DrawImage( _
                            PicSt2_Bzak0_0_Bkf00.Image, _
                            ch_Teki1_1_Px(i) + 7, _
                            ch_Teki1_1_Py(i) - 25 + 14 - 7 * ch_Teki1_1_BkfCnt1_1(i), _
                            16, 7 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        ' The central body uses the same (Px - 25, Py - 25) frame as the smaller
                        ' slots and comes after the Bzak0_1 pair and the strip, so it lies on top
                        ' of them.
                        g.DrawImage( _
                            PicSzak4.Image, _
                            ch_Teki1_1_Px(i) - 25, _
                            ch_Teki1_1_Py(i) - 25, _
                            80, 80 _
                        )
                        ' The strip for the left side part sits at the part's left edge plus 66,
                        ' which is 33 pixels right of that part's centre. The right strip sits at
                        ' its part's left edge plus 0, which is 33 pixels left of its centre. So
                        ' both strips sit on the side nearer Px + 15. Their bottoms are fixed at
                        ' Py - 34, 17 below the side parts' top.
                        g.DrawImage( _
                            PicSt2_Bzak0_0_Bkf01.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(i) + 33 + 33), _
                            ch_Teki1_1_Py(i) - 25 - 26 + 17 - 10 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 10 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        ' The left side PicSzak4 is 26 pixels higher than the centre body and
                        ' moves left 1.4 pixels per Rt1_2 unit, while the right copy moves right
                        ' by the same amount. Example: Px 100 and Rt1_2 10 give left edges 21 and
                        ' 129, centres 61 and 169, and a midpoint of 115, which is Px + 15.
                        g.DrawImage( _
                            PicSzak4.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(i)), _
                            ch_Teki1_1_Py(i) - 25 - 26, _
                            80, 80 _
                        )
                        g.DrawImage( _
                            PicSt2_Bzak0_0_Bkf01.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(i) + 33 - 33), _
                            ch_Teki1_1_Py(i) - 25 - 26 + 17 - 10 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 10 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g.DrawImage( _
                            PicSzak4.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(i)), _
                            ch_Teki1_1_Py(i) - 25 - 26, _
                            80, 80 _
                        )
                        Dim mx4 As New System.Drawing.Drawing2D.Matrix
                        Dim g4 As System.Drawing.Graphics
                        ' The pivot x is the left edge of the outer PicSt2_Bzak0_2 plus 40. That
                        ' is the middle of the 80-wide part and also of the 14-wide strip drawn at
                        ' edge plus 33. The pivot y is Py - 78, exactly the strip's fixed bottom,
                        ' so turning keeps the strip's base in place while its top tilts.
                        mx4.RotateAt(-16, New System.Drawing.Point(ch_Teki1_1_Px(i) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(i) - 4.5 * ch_Teki1_1_Rt1_3(i) + 33 + 7, ch_Teki1_1_Py(i) - 25 - 26 - 44 + 17))
                        g4 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g4.Transform = mx4
                        ' This copy is turned -16 degrees, so its top leans left. The next copy
                        ' uses +16 and leans right, and the unrotated copy drawn through g stands
                        ' between them. Together they make three strips rising from one base.
                        g4.DrawImage( _
                            PicSt2_Bzak0_2_Bkf00.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(i) - 4.5 * ch_Teki1_1_Rt1_3(i) + 33), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 44 + 17 - 16 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 16 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        ' Each rotated copy builds its own Matrix from scratch, so the -16 and +16
                        ' turns never add together.
                        g4.Dispose()
                        mx4.Dispose()
                        Dim mx5 As New System.Drawing.Drawing2D.Matrix
                        Dim g5 As System.Drawing.Graphics
                        mx5.RotateAt(16, New System.Drawing.Point(ch_Teki1_1_Px(i) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(i) - 4.5 * ch_Teki1_1_Rt1_3(i) + 33 + 7, ch_Teki1_1_Py(i) - 25 - 26 - 44 + 17))
                        g5 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g5.Transform = mx5
                        g5.DrawImage( _
                            PicSt2_Bzak0_2_Bkf00.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(i) - 4.5 * ch_Teki1_1_Rt1_3(i) + 33), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 44 + 17 - 16 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 16 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g5.Dispose()
                        mx5.Dispose()
                        g.DrawImage( _
                            PicSt2_Bzak0_2_Bkf00.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(i) - 4.5 * ch_Teki1_1_Rt1_3(i) + 33), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 44 + 17 - 16 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 16 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        ' The outer left PicSt2_Bzak0_2 (80 by 160) has its top at Py - 95, 17
                        ' pixels above the fan's base. It is drawn after all three strips so it
                        ' covers their bottoms. Rt1_3 shifts it left 4.5 pixels per unit, on top
                        ' of the 1.4 per Rt1_2 unit that the inner side part also uses.
                        g.DrawImage( _
                            PicSt2_Bzak0_2.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(i) - 4.5 * ch_Teki1_1_Rt1_3(i)), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 44, _
                            80, 160 _
                        )

                        ' The right side repeats the three-strip fan with every horizontal term
                        ' mirrored about x = Px + 15. The +16 and -16 copies come in the opposite
                        ' order from the left side, which only changes which copy overlaps the
                        ' other.
                        Dim mx6 As New System.Drawing.Drawing2D.Matrix
                        Dim g6 As System.Drawing.Graphics
                        mx6.RotateAt(16, New System.Drawing.Point(ch_Teki1_1_Px(i) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(i) + 4.5 * ch_Teki1_1_Rt1_3(i) + 33 + 7, ch_Teki1_1_Py(i) - 25 - 26 - 44 + 17))
                        g6 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g6.Transform = mx6
                        g6.DrawImage( _
                            PicSt2_Bzak0_2_Bkf00.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(i) + 4.5 * ch_Teki1_1_Rt1_3(i) + 33), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 44 + 17 - 16 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 16 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g6.Dispose()
                        mx6.Dispose()
                        Dim mx7 As New System.Drawing.Drawing2D.Matrix
                        Dim g7 As System.Drawing.Graphics
                        mx7.RotateAt(-16, New System.Drawing.Point(ch_Teki1_1_Px(i) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(i) + 4.5 * ch_Teki1_1_Rt1_3(i) + 33 + 7, ch_Teki1_1_Py(i) - 25 - 26 - 44 + 17))
                        g7 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g7.Transform = mx7
                        g7.DrawImage( _
                            PicSt2_Bzak0_2_Bkf00.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(i) + 4.5 * ch_Teki1_1_Rt1_3(i) + 33), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 44 + 17 - 16 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 16 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g7.Dispose()
                        mx7.Dispose()
                        g.DrawImage( _
                            PicSt2_Bzak0_2_Bkf00.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(i) + 4.5 * ch_Teki1_1_Rt1_3(i) + 33), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 44 + 17 - 16 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 16 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g.DrawImage( _
                            PicSt2_Bzak0_2.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(i) + 4.5 * ch_Teki1_1_Rt1_3(i)), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 44, _
                            80, 160 _
                        )
                    End If
                    ' Slots 20 to 23 draw a fixed PicSzak3_Hou0_0 and then a rotating group on top
                    ' of it. Teki1_1_Kaihei9_10 is called first, so Rt1_10 is read after it has
                    ' run.
                    If i >= 20 And i <= 23 Then
                        Call Teki1_1_Kaihei9_10(i)
                        ' Hou0_0 is 80 by 126 with its top at Py - 48, spanning Px - 25 to Px + 55
                        ' and so again centred on Px + 15. It is drawn before the group so the
                        ' group appears above it.
                        g.DrawImage( _
                            PicSzak3_Hou0_0.Image, _
                            ch_Teki1_1_Px(i) - 25, _
                            ch_Teki1_1_Py(i) - 48, _
                            80, 126 _
                        )
                        Dim mx8 As New System.Drawing.Drawing2D.Matrix
                        Dim g8 As System.Drawing.Graphics
                        ' The angle is 1.5 Rt1_10 degrees about (Px + 15, Py + 15). Example:
                        ' Rt1_10 = 10 turns the group 15 degrees clockwise on screen. The 70 by 70
                        ' Hou0_1 drawn at (Px - 20, Py - 20) is centred on the pivot, so it spins
                        ' in place, and Hou0_2 shares the transform and swings around with it.
                        mx8.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New System.Drawing.Point(ch_Teki1_1_Px(i) - 20 + 35, ch_Teki1_1_Py(i) - 20 + 35))
                        g8 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g8.Transform = mx8
                        g8.DrawImage( _
                             PicSzak3_Hou0_1.Image, _
                             ch_Teki1_1_Px(i) - 20, _
                             ch_Teki1_1_Py(i) - 20, _
                             70, 70 _
                         )
                        ' Hou0_2 gets a random upward shift from Rnd.Next(12) only while Py is
                        ' between 80 and B480 - 100 inclusive. Outside that band it stays at a
                        ' fixed offset. Both branches use x = Px - 5, which centres the 40-wide
                        ' image on Px + 15. Because the draw is inside the transform, the shift is
                        ' along the turned axis, not straight up the screen.
                        If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            g8.DrawImage( _
                                PicSzak3_Hou0_2.Image, _
                                ch_Teki1_1_Px(i) - 5, _
                                ch_Teki1_1_Py(i) - 20 + 60 - Rnd.Next(12), _
                                40, 56 _
                            )
                        Else
                            ' This is the position used outside the band: 60 pixels below the
                            ' rotating part's top edge, with no shift.
                            g8.DrawImage( _
                                PicSzak3_Hou0_2.Image, _
                                ch_Teki1_1_Px(i) - 5, _
                                ch_Teki1_1_Py(i) - 20 + 60, _
                                40, 56 _
                            )
                        End If
                        ' g8 and mx8 are disposed here so the turn never reaches the next slot or
                        ' the shared g.
                        g8.Dispose()
                        mx8.Dispose()

                    End If
                    ' Slots 24 to 27 draw the same pieces as slots 20 to 23 but turn by -1.5
                    ' Rt1_10, so the same Rt1_10 value swings them the opposite way.
                    If i >= 24 And i <= 27 Then
                        Call Teki1_1_Kaihei9_10(i)
                        g.DrawImage( _
                            PicSzak3_Hou0_0.Image, _
                            ch_Teki1_1_Px(i) - 25, _
                            ch_Teki1_1_Py(i) - 48, _
                            80, 126 _
                        )
                        Dim mx9 As New System.Drawing.Drawing2D.Matrix
                        Dim g9 As System.Drawing.Graphics
                        mx9.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(i), New System.Drawing.Point(ch_Teki1_1_Px(i) - 20 + 35, ch_Teki1_1_Py(i) - 20 + 35))
                        g9 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g9.Transform = mx9
                        g9.DrawImage( _
                            PicSzak3_Hou0_1.Image, _
                            ch_Teki1_1_Px(i) - 20, _
                            ch_Teki1_1_Py(i) - 20, _
                            70, 70 _
                        )
                        ' This uses the same inclusive band as the other rotating groups. Example:
                        ' Py 80 gets the random shift, while Py 79 does not.
                        If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            g9.DrawImage( _
                                PicSzak3_Hou0_2.Image, _
                                ch_Teki1_1_Px(i) - 5, _
                                ch_Teki1_1_Py(i) - 20 + 60 - Rnd.Next(12), _
                                40, 56 _
                            )
                        Else
                            g9.DrawImage( _
                                PicSzak3_Hou0_2.Image, _
                                ch_Teki1_1_Px(i) - 5, _
                                ch_Teki1_1_Py(i) - 20 + 60, _
                                40, 56 _
                            )
                        End If
                        g9.Dispose()
                        mx9.Dispose()

                    End If
                    ' Slots 28 to 33 draw the slot 16 to 19 assembly without the fans on the
                    ' PicSt2_Bzak0_2 parts. They add a further outer pair of PicSt2_Bzak1_3 parts,
                    ' and those carry the three-strip fans instead.
                    If i >= 28 And i <= 33 Then
                        Call Teki1_1_Kaihei2_6(i) 'âÒï˙âÒêî
                        g.DrawImage( _
                            PicSt2_Bzak0_1.Image, _
                            CInt(ch_Teki1_1_Px(i) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(i)), _
                            CInt(ch_Teki1_1_Py(i) - 25 + 54 - 25 + 2.5 * ch_Teki1_1_Rt1_3(i)), _
                            50, 60 _
                        )
                        g.DrawImage( _
                            PicSt2_Bzak0_1.Image, _
                            CInt(ch_Teki1_1_Px(i) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(i)), _
                            CInt(ch_Teki1_1_Py(i) - 25 + 54 - 25 + 2.5 * ch_Teki1_1_Rt1_3(i)), _
                            50, 60 _
                        )
                        g.DrawImage( _
                            PicSt2_Bzak0_0_Bkf00.Image, _
                            ch_Teki1_1_Px(i) + 7, _
                            ch_Teki1_1_Py(i) - 25 + 14 - 7 * ch_Teki1_1_BkfCnt1_1(i), _
                            16, 7 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g.DrawImage( _
                            PicSzak4.Image, _
                            ch_Teki1_1_Px(i) - 25, _
                            ch_Teki1_1_Py(i) - 25, _
                            80, 80 _
                        )
                        g.DrawImage( _
                            PicSt2_Bzak0_0_Bkf01.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(i) + 33 + 33), _
                            ch_Teki1_1_Py(i) - 25 - 26 + 17 - 10 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 10 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g.DrawImage( _
                            PicSzak4.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(i)), _
                            ch_Teki1_1_Py(i) - 25 - 26, _
                            80, 80 _
                        )
                        g.DrawImage( _
                            PicSt2_Bzak0_0_Bkf01.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(i) + 33 - 33), _
                            ch_Teki1_1_Py(i) - 25 - 26 + 17 - 10 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 10 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g.DrawImage( _
                            PicSzak4.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(i)), _
                            ch_Teki1_1_Py(i) - 25 - 26, _
                            80, 80 _
                        )
                        ' Both PicSt2_Bzak0_2 parts are drawn here with no strips of their own, at
                        ' the same positions the slot 16 to 19 case uses, immediately after the
                        ' PicSzak4 side parts.
                        g.DrawImage( _
                            PicSt2_Bzak0_2.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(i) - 4.5 * ch_Teki1_1_Rt1_3(i)), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 44, _
                            80, 160 _
                        )
                        g.DrawImage( _
                            PicSt2_Bzak0_2.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(i) + 4.5 * ch_Teki1_1_Rt1_3(i)), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 44, _
                            80, 160 _
                        )
                        Dim mx3 As New System.Drawing.Drawing2D.Matrix
                        Dim g3 As System.Drawing.Graphics
                        ' The pivot x works out to Px - 30 - 0.5 Rt1_2. That is the centre of the
                        ' 90-wide PicSt2_Bzak1_3 whose left edge is Px - 75 - 0.5 Rt1_2, and also
                        ' the centre of the 14-wide strip placed at edge plus 38. The pivot y is
                        ' the part's top plus 27. Here Rt1_3 lifts the part and its fan 4 pixels
                        ' per unit rather than pushing them sideways.
                        mx3.RotateAt(-16, New System.Drawing.Point(ch_Teki1_1_Px(i) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(i) + 38 + 7, ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i) + 27))
                        g3 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g3.Transform = mx3
                        ' This is the -16 copy of the outer left strip. Its bottom at Py - 138 - 4
                        ' Rt1_3 sits on the pivot, so only the strip's top moves.
                        g3.DrawImage( _
                            PicSt2_Bzak0_2_Bkf00.Image, _
                            CInt(ch_Teki1_1_Px(i) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(i) + 38), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i) + 27 - 16 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 16 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g3.Dispose()
                        mx3.Dispose()
                        Dim mx4 As New System.Drawing.Drawing2D.Matrix
                        Dim g4 As System.Drawing.Graphics
                        mx4.RotateAt(16, New System.Drawing.Point(ch_Teki1_1_Px(i) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(i) + 38 + 7, ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i) + 27))
                        g4 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g4.Transform = mx4
                        g4.DrawImage( _
                            PicSt2_Bzak0_2_Bkf00.Image, _
                            CInt(ch_Teki1_1_Px(i) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(i) + 38), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i) + 27 - 16 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 16 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g4.Dispose()
                        mx4.Dispose()
                        g.DrawImage( _
                            PicSt2_Bzak0_2_Bkf00.Image, _
                            CInt(ch_Teki1_1_Px(i) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(i) + 38), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i) + 27 - 16 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 16 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        ' The outer left PicSt2_Bzak1_3 (90 by 200) has its top at Py - 165 - 4
                        ' Rt1_3 and comes after its three strips so it covers their bases.
                        ' Example: Px 100, Py 300, Rt1_2 4 and Rt1_3 5 give (23, 115). The right
                        ' copy then starts at 117, so the centres 68 and 162 average to 115, which
                        ' is Px + 15.
                        g.DrawImage( _
                            PicSt2_Bzak1_3.Image, _
                            CInt(ch_Teki1_1_Px(i) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(i)), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i), _
                            90, 200 _
                        )
                        ' The right outer fan mirrors the left one about Px + 15. The pivot and
                        ' strip centre are at Px + 60 + 0.5 Rt1_2, the middle of the right
                        ' PicSt2_Bzak1_3, at the same height as on the left.
                        Dim mx5 As New System.Drawing.Drawing2D.Matrix
                        Dim g5 As System.Drawing.Graphics
                        mx5.RotateAt(16, New System.Drawing.Point(ch_Teki1_1_Px(i) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(i) + 38 + 7, ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i) + 27))
                        g5 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g5.Transform = mx5
                        g5.DrawImage( _
                            PicSt2_Bzak0_2_Bkf00.Image, _
                            CInt(ch_Teki1_1_Px(i) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(i) + 38), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i) + 27 - 16 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 16 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g5.Dispose()
                        mx5.Dispose()
                        Dim mx6 As New System.Drawing.Drawing2D.Matrix
                        Dim g6 As System.Drawing.Graphics
                        mx6.RotateAt(-16, New System.Drawing.Point(ch_Teki1_1_Px(i) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(i) + 38 + 7, ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i) + 27))
                        g6 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g6.Transform = mx6
                        g6.DrawImage( _
                            PicSt2_Bzak0_2_Bkf00.Image, _
                            CInt(ch_Teki1_1_Px(i) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(i) + 38), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i) + 27 - 16 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 16 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g6.Dispose()
                        mx6.Dispose()
                        g.DrawImage( _
                            PicSt2_Bzak0_2_Bkf00.Image, _
                            CInt(ch_Teki1_1_Px(i) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(i) + 38), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i) + 27 - 16 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 16 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g.DrawImage( _
                            PicSt2_Bzak1_3.Image, _
                            CInt(ch_Teki1_1_Px(i) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(i)), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i), _
                            90, 200 _
                        )
                    End If
                    ' Slots 34 to 36 are drawn exactly like slots 20 to 23, turning by +1.5 Rt1_10
                    ' about the body centre.
                    If i >= 34 And i <= 36 Then
                        Call Teki1_1_Kaihei9_10(i)
                        g.DrawImage( _
                            PicSzak3_Hou0_0.Image, _
                            ch_Teki1_1_Px(i) - 25, _
                            ch_Teki1_1_Py(i) - 48, _
                            80, 126 _
                        )
                        Dim mx8 As New System.Drawing.Drawing2D.Matrix
                        Dim g8 As System.Drawing.Graphics
                        mx8.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New System.Drawing.Point(ch_Teki1_1_Px(i) - 20 + 35, ch_Teki1_1_Py(i) - 20 + 35))
                        g8 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g8.Transform = mx8
                        g8.DrawImage( _
                             PicSzak3_Hou0_1.Image, _
                             ch_Teki1_1_Px(i) - 20, _
                             ch_Teki1_1_Py(i) - 20, _
                             70, 70 _
                         )
                        If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            g8.DrawImage( _
                                PicSzak3_Hou0_2.Image, _
                                ch_Teki1_1_Px(i) - 5, _
                                ch_Teki1_1_Py(i) - 20 + 60 - Rnd.Next(12), _
                                40, 56 _
                            )
                        Else
                            g8.DrawImage( _
                                PicSzak3_Hou0_2.Image, _
                                ch_Teki1_1_Px(i) - 5, _
                                ch_Teki1_1_Py(i) - 20 + 60, _
                                40, 56 _
                            )
                        End If
                        g8.Dispose()
                        mx8.Dispose()

                    End If
                    ' Slots 37 to 39 are drawn exactly like slots 24 to 27, turning by -1.5 Rt1_10
                    ' about the body centre.
                    If i >= 37 And i <= 39 Then
                        Call Teki1_1_Kaihei9_10(i)
                        g.DrawImage( _
                            PicSzak3_Hou0_0.Image, _
                            ch_Teki1_1_Px(i) - 25, _
                            ch_Teki1_1_Py(i) - 48, _
                            80, 126 _
                        )
                        Dim mx9 As New System.Drawing.Drawing2D.Matrix
                        Dim g9 As System.Drawing.Graphics
                        mx9.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(i), New System.Drawing.Point(ch_Teki1_1_Px(i) - 20 + 35, ch_Teki1_1_Py(i) - 20 + 35))
                        g9 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g9.Transform = mx9
                        g9.DrawImage( _
                            PicSzak3_Hou0_1.Image, _
                            ch_Teki1_1_Px(i) - 20, _
                            ch_Teki1_1_Py(i) - 20, _
                            70, 70 _
                        )
                        If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            g9.DrawImage( _
                                PicSzak3_Hou0_2.Image, _
                                ch_Teki1_1_Px(i) - 5, _
                                ch_Teki1_1_Py(i) - 20 + 60 - Rnd.Next(12), _
                                40, 56 _
                            )
                        Else
                            g9.DrawImage( _
                                PicSzak3_Hou0_2.Image, _
                                ch_Teki1_1_Px(i) - 5, _
                                ch_Teki1_1_Py(i) - 20 + 60, _
                                40, 56 _
                            )
                        End If
                        g9.Dispose()
                        mx9.Dispose()

                    End If
                    ' Slots 40 to 42 need both helper calls. Rt1_2 and Rt1_3 spread the paired
                    ' parts, and Rt1_10 drives three rotating groups: a central one and one on
                    ' each PicSzak3_Hou0_5 part.
                    If i >= 40 And i <= 42 Then
                        Call Teki1_1_Kaihei2_6(i) 'âÒï˙âÒêî
                        Call Teki1_1_Kaihei9_10(i)
                        ' The Hou0_3 pair (60 by 80) sits at x = Px - 45 - Rt1_2 and x = Px + 15 +
                        ' Rt1_2, with y = Py + 10 + 2 Rt1_3. The centres, Px - 15 - Rt1_2 and Px +
                        ' 45 + Rt1_2, stay symmetric about Px + 15 for any Rt1_2.
                        g.DrawImage( _
                            PicSzak3_Hou0_3.Image, _
                            ch_Teki1_1_Px(i) - 15 - 30 - ch_Teki1_1_Rt1_2(i), _
                            ch_Teki1_1_Py(i) - 48 + 78 - 20 + 2 * ch_Teki1_1_Rt1_3(i), _
                            60, 80 _
                        )
                        g.DrawImage( _
                            PicSzak3_Hou0_3.Image, _
                            ch_Teki1_1_Px(i) - 15 + 30 + ch_Teki1_1_Rt1_2(i), _
                            ch_Teki1_1_Py(i) - 48 + 78 - 20 + 2 * ch_Teki1_1_Rt1_3(i), _
                            60, 80 _
                        )
                        ' This strip is 22 wide and centred on Px + 15. It grows 9 pixels per
                        ' BkfCnt1_1 with its bottom fixed at Py - 36, which is 12 below the top of
                        ' Hou0_0. Hou0_0 is drawn next and covers the strip's base.
                        g.DrawImage( _
                            PicSzak3_Hou0_0_Bkf00.Image, _
                            ch_Teki1_1_Px(i) + 4, _
                            ch_Teki1_1_Py(i) - 48 + 12 - 9 * ch_Teki1_1_BkfCnt1_1(i), _
                            22, 9 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g.DrawImage( _
                            PicSzak3_Hou0_0.Image, _
                            ch_Teki1_1_Px(i) - 25, _
                            ch_Teki1_1_Py(i) - 48, _
                            80, 126 _
                        )
                        ' The Hou0_4 pair (80 by 120) has its top at Py - 90 and moves outward 0.7
                        ' pixels per Rt1_2 unit, half the rate the PicSzak4 side parts use in the
                        ' Bzak assemblies. The right copy starts at Px + 15 + 0.7 Rt1_2.
                        g.DrawImage( _
                            PicSzak3_Hou0_4.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 - 40 - 0.7 * ch_Teki1_1_Rt1_2(i)), _
                            ch_Teki1_1_Py(i) - 48 - 42, _
                            80, 120 _
                        )
                        g.DrawImage( _
                            PicSzak3_Hou0_4.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 + 40 + 0.7 * ch_Teki1_1_Rt1_2(i)), _
                            ch_Teki1_1_Py(i) - 48 - 42, _
                            80, 120 _
                        )

                        ' The left Hou0_5 (100 by 200) starts at x = Px - 85 - 0.7 Rt1_2 - 4.7
                        ' Rt1_3 with its top at Py - 151. Its rotating group is drawn right after
                        ' it, before the right Hou0_5, so that group lies above the left part.
                        g.DrawImage( _
                            PicSzak3_Hou0_5.Image, _
                            CInt(ch_Teki1_1_Px(i) - 35 - 50 - 0.7 * ch_Teki1_1_Rt1_2(i) - 4.7 * ch_Teki1_1_Rt1_3(i)), _
                            ch_Teki1_1_Py(i) - 48 - 42 - 61, _
                            100, 200 _
                        )

                        Dim mx10 As New System.Drawing.Drawing2D.Matrix
                        Dim g10 As System.Drawing.Graphics
                        ' The pivot x is the Hou0_5 left edge plus 50, which is the middle of that
                        ' part and of the 50-wide Hou0_8 drawn at edge plus 25. The pivot y is Py
                        ' - 38, the Hou0_8 centre (top at Py - 73, height 70). So Hou0_8 spins in
                        ' place by 1.5 Rt1_10 degrees, the same direction as the central group.
                        mx10.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New System.Drawing.Point(ch_Teki1_1_Px(i) - 35 - 50 - 0.7 * ch_Teki1_1_Rt1_2(i) - 4.7 * ch_Teki1_1_Rt1_3(i) + 25 + 25, ch_Teki1_1_Py(i) - 48 - 42 - 61 + 78 + 35))
                        g10 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g10.Transform = mx10
                        g10.DrawImage( _
                             PicSzak3_Hou0_8.Image, _
                             CInt(ch_Teki1_1_Px(i) - 35 - 50 - 0.7 * ch_Teki1_1_Rt1_2(i) - 4.7 * ch_Teki1_1_Rt1_3(i) + 25), _
                             ch_Teki1_1_Py(i) - 48 - 42 - 61 + 78, _
                             50, 70 _
                         )
                        'îºì±íº
                        If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            ' Hou0_9 is 26 wide at edge plus 37, so it is also centred on the
                            ' pivot x and turns with Hou0_8. It gets the same Rnd.Next(12) shift
                            ' and the same Py band test as the central group.
                            g10.DrawImage( _
                                PicSzak3_Hou0_9.Image, _
                                CInt(ch_Teki1_1_Px(i) - 35 - 50 - 0.7 * ch_Teki1_1_Rt1_2(i) - 4.7 * ch_Teki1_1_Rt1_3(i) + 25 + 12), _
                                ch_Teki1_1_Py(i) - 48 - 42 - 61 + 78 + 51 - Rnd.Next(12), _
                                26, 56 _
                            )
                        Else
                            g10.DrawImage( _
                                PicSzak3_Hou0_9.Image, _
                                CInt(ch_Teki1_1_Px(i) - 35 - 50 - 0.7 * ch_Teki1_1_Rt1_2(i) - 4.7 * ch_Teki1_1_Rt1_3(i) + 25 + 12), _
                                ch_Teki1_1_Py(i) - 48 - 42 - 61 + 78 + 51, _
                                26, 56 _
                            )
                        End If
                        g10.Dispose()
                        mx10.Dispose()


                        ' The right Hou0_5 starts at Px + 15 + 0.7 Rt1_2 + 4.7 Rt1_3, mirroring
                        ' the left one about Px + 15. Its centre is Px + 65 plus the same terms,
                        ' against Px - 35 minus them on the left.
                        g.DrawImage( _
                            PicSzak3_Hou0_5.Image, _
                            CInt(ch_Teki1_1_Px(i) - 35 + 50 + 0.7 * ch_Teki1_1_Rt1_2(i) + 4.7 * ch_Teki1_1_Rt1_3(i)), _
                            ch_Teki1_1_Py(i) - 48 - 42 - 61, _
                            100, 200 _
                        )

                        Dim mx11 As New System.Drawing.Drawing2D.Matrix
                        Dim g11 As System.Drawing.Graphics
                        ' The right group turns by -1.5 Rt1_10, opposite to the left, so the two
                        ' sides swing as mirror images of each other.
                        mx11.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(i), New System.Drawing.Point(ch_Teki1_1_Px(i) - 35 + 50 + 0.7 * ch_Teki1_1_Rt1_2(i) + 4.7 * ch_Teki1_1_Rt1_3(i) + 25 + 25, ch_Teki1_1_Py(i) - 48 - 42 - 61 + 78 + 35))
                        g11 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g11.Transform = mx11
                        g11.DrawImage( _
                             PicSzak3_Hou0_8.Image, _
                             CInt(ch_Teki1_1_Px(i) - 35 + 50 + 0.7 * ch_Teki1_1_Rt1_2(i) + 4.7 * ch_Teki1_1_Rt1_3(i) + 25), _
                             ch_Teki1_1_Py(i) - 48 - 42 - 61 + 78, _
                             50, 70 _
                         )
                        If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            g11.DrawImage( _
                                PicSzak3_Hou0_9.Image, _
                                CInt(ch_Teki1_1_Px(i) - 35 + 50 + 0.7 * ch_Teki1_1_Rt1_2(i) + 4.7 * ch_Teki1_1_Rt1_3(i) + 25 + 12), _
                                ch_Teki1_1_Py(i) - 48 - 42 - 61 + 78 + 51 - Rnd.Next(12), _
                                26, 56 _
                            )
                        Else
                            g11.DrawImage( _
                                PicSzak3_Hou0_9.Image, _
                                CInt(ch_Teki1_1_Px(i) - 35 + 50 + 0.7 * ch_Teki1_1_Rt1_2(i) + 4.7 * ch_Teki1_1_Rt1_3(i) + 25 + 12), _
                                ch_Teki1_1_Py(i) - 48 - 42 - 61 + 78 + 51, _
                                26, 56 _
                            )
                        End If
                        g11.Dispose()
                        mx11.Dispose()


                        ' This central rotating group matches the slot 20 to 23 one. It is drawn
                        ' after both Hou0_5 groups, so it overlays them wherever they meet.
                        Dim mx12 As New System.Drawing.Drawing2D.Matrix
                        Dim g12 As System.Drawing.Graphics
                        mx12.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New System.Drawing.Point(ch_Teki1_1_Px(i) - 20 + 35, ch_Teki1_1_Py(i) - 20 + 35))
                        g12 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g12.Transform = mx12
                        g12.DrawImage( _
                             PicSzak3_Hou0_1.Image, _
                             ch_Teki1_1_Px(i) - 20, _
                             ch_Teki1_1_Py(i) - 20, _
                             70, 70 _
                         )
                        If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            g12.DrawImage( _
                                PicSzak3_Hou0_2.Image, _
                                ch_Teki1_1_Px(i) - 5, _
                                ch_Teki1_1_Py(i) - 20 + 60 - Rnd.Next(12), _
                                40, 56 _
                            )
                        Else
                            g12.DrawImage( _
                                PicSzak3_Hou0_2.Image, _
                                ch_Teki1_1_Px(i) - 5, _
                                ch_Teki1_1_Py(i) - 20 + 60, _
                                40, 56 _
                            )
                        End If
                        g12.Dispose()
                        mx12.Dispose()

                        Dim mx13 As New System.Drawing.Drawing2D.Matrix
                        Dim g13 As System.Drawing.Graphics
                        ' The left strip turns -20 degrees about its own base. The pivot x is the
                        ' Hou0_6 left edge plus 48, the centre of the 26-wide strip placed at edge
                        ' plus 35. The pivot y, Py - 214, is the strip's fixed bottom, 34 below
                        ' the Hou0_6 top at Py - 248. The negative angle tips the strip's top to
                        ' the left, away from Px + 15.
                        mx13.RotateAt(-20, New System.Drawing.Point(ch_Teki1_1_Px(i) - 48 - 63 - 0.7 * ch_Teki1_1_Rt1_2(i) - 1.1 * ch_Teki1_1_Rt1_3(i) + 50 - 15 + 13, ch_Teki1_1_Py(i) - 48 - 42 - 61 - 97 + 34))
                        g13 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g13.Transform = mx13
                        g13.DrawImage( _
                             PicSzak3_Hou0_6_Bkf00.Image, _
                             CInt(ch_Teki1_1_Px(i) - 48 - 63 - 0.7 * ch_Teki1_1_Rt1_2(i) - 1.1 * ch_Teki1_1_Rt1_3(i) + 50 - 15), _
                             ch_Teki1_1_Py(i) - 48 - 42 - 61 - 97 + 34 - 16 * ch_Teki1_1_BkfCnt1_1(i), _
                             26, 16 * ch_Teki1_1_BkfCnt1_1(i) _
                         )
                        g13.Dispose()
                        mx13.Dispose()
                        ' Hou0_6 (126 by 200) is drawn after its strip to cover the strip's base.
                        ' Rt1_2 and Rt1_3 move it left by 0.7 and 1.1 pixels per unit.
                        g.DrawImage( _
                            PicSzak3_Hou0_6.Image, _
                            CInt(ch_Teki1_1_Px(i) - 48 - 63 - 0.7 * ch_Teki1_1_Rt1_2(i) - 1.1 * ch_Teki1_1_Rt1_3(i)), _
                            ch_Teki1_1_Py(i) - 48 - 42 - 61 - 97, _
                            126, 200 _
                        )

                        Dim mx14 As New System.Drawing.Drawing2D.Matrix
                        Dim g14 As System.Drawing.Graphics
                        ' The right strip turns +20 degrees, which tips its top to the right. It
                        ' sits at the Hou0_7 left edge plus 65, centred at edge plus 78, mirroring
                        ' the left strip's centre at plus 48 about the 63-pixel middle of a
                        ' 126-wide part.
                        mx14.RotateAt(20, New System.Drawing.Point(ch_Teki1_1_Px(i) - 48 + 63 + 0.7 * ch_Teki1_1_Rt1_2(i) + 1.1 * ch_Teki1_1_Rt1_3(i) + 50 + 15 + 13, ch_Teki1_1_Py(i) - 48 - 42 - 61 - 97 + 34))
                        g14 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g14.Transform = mx14
                        g14.DrawImage( _
                             PicSzak3_Hou0_6_Bkf00.Image, _
                             CInt(ch_Teki1_1_Px(i) - 48 + 63 + 0.7 * ch_Teki1_1_Rt1_2(i) + 1.1 * ch_Teki1_1_Rt1_3(i) + 50 + 15), _
                             ch_Teki1_1_Py(i) - 48 - 42 - 61 - 97 + 34 - 16 * ch_Teki1_1_BkfCnt1_1(i), _
                             26, 16 * ch_Teki1_1_BkfCnt1_1(i) _
                         )
                        g14.Dispose()
                        mx14.Dispose()
                        ' The right part uses Hou0_7 rather than a second Hou0_6, starting at Px +
                        ' 15 + 0.7 Rt1_2 + 1.1 Rt1_3. Its centre, Px + 78 plus those terms,
                        ' mirrors the left centre Px - 48 minus them about Px + 15.
                        g.DrawImage( _
                            PicSzak3_Hou0_7.Image, _
                            CInt(ch_Teki1_1_Px(i) - 48 + 63 + 0.7 * ch_Teki1_1_Rt1_2(i) + 1.1 * ch_Teki1_1_Rt1_3(i)), _
                            ch_Teki1_1_Py(i) - 48 - 42 - 61 - 97, _
                            126, 200 _
                        )
                    End If
                    ' Slots 43 to 46 draw the full slot 28 to 33 assembly the same way. They add
                    ' an outermost pair of PicSt2_Bzak2_4 parts, each carrying a group turned by
                    ' Rt1_10, which is why both helper calls run first.
                    If i >= 43 And i <= 46 Then
                        Call Teki1_1_Kaihei2_6(i) 'âÒï˙âÒêî
                        Call Teki1_1_Kaihei9_10(i)
                        g.DrawImage( _
                            PicSt2_Bzak0_1.Image, _
                            CInt(ch_Teki1_1_Px(i) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(i)), _
                            CInt(ch_Teki1_1_Py(i) - 25 + 54 - 25 + 2.5 * ch_Teki1_1_Rt1_3(i)), _
                            50, 60 _
                        )
                        g.DrawImage( _
                            PicSt2_Bzak0_1.Image, _
                            CInt(ch_Teki1_1_Px(i) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(i)), _
                            CInt(ch_Teki1_1_Py(i) - 25 + 54 - 25 + 2.5 * ch_Teki1_1_Rt1_3(i)), _
                            50, 60 _
                        )
                        g.DrawImage( _
                            PicSt2_Bzak0_0_Bkf00.Image, _
                            ch_Teki1_1_Px(i) + 7, _
                            ch_Teki1_1_Py(i) - 25 + 14 - 7 * ch_Teki1_1_BkfCnt1_1(i), _
                            16, 7 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g.DrawImage( _
                            PicSzak4.Image, _
                            ch_Teki1_1_Px(i) - 25, _
                            ch_Teki1_1_Py(i) - 25, _
                            80, 80 _
                        )
                        g.DrawImage( _
                            PicSt2_Bzak0_0_Bkf01.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(i) + 33 + 33), _
                            ch_Teki1_1_Py(i) - 25 - 26 + 17 - 10 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 10 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g.DrawImage( _
                            PicSzak4.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(i)), _
                            ch_Teki1_1_Py(i) - 25 - 26, _
                            80, 80 _
                        )
                        g.DrawImage( _
                            PicSt2_Bzak0_0_Bkf01.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(i) + 33 - 33), _
                            ch_Teki1_1_Py(i) - 25 - 26 + 17 - 10 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 10 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g.DrawImage( _
                            PicSzak4.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(i)), _
                            ch_Teki1_1_Py(i) - 25 - 26, _
                            80, 80 _
                        )
                        g.DrawImage( _
                            PicSt2_Bzak0_2.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(i) - 4.5 * ch_Teki1_1_Rt1_3(i)), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 44, _
                            80, 160 _
                        )
                        g.DrawImage( _
                            PicSt2_Bzak0_2.Image, _
                            CInt(ch_Teki1_1_Px(i) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(i) + 4.5 * ch_Teki1_1_Rt1_3(i)), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 44, _
                            80, 160 _
                        )
                        ' From here the drawing matches slots 28 to 33 step by step, down to the
                        ' outer PicSt2_Bzak1_3 parts and their fans.
                        Dim mx3 As New System.Drawing.Drawing2D.Matrix
                        Dim g3 As System.Drawing.Graphics
                        mx3.RotateAt(-16, New System.Drawing.Point(ch_Teki1_1_Px(i) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(i) + 38 + 7, ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i) + 27))
                        g3 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g3.Transform = mx3
                        g3.DrawImage( _
                            PicSt2_Bzak0_2_Bkf00.Image, _
                            CInt(ch_Teki1_1_Px(i) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(i) + 38), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i) + 27 - 16 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 16 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g3.Dispose()
                        mx3.Dispose()
                        Dim mx4 As New System.Drawing.Drawing2D.Matrix
                        Dim g4 As System.Drawing.Graphics
                        mx4.RotateAt(16, New System.Drawing.Point(ch_Teki1_1_Px(i) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(i) + 38 + 7, ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i) + 27))
                        g4 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g4.Transform = mx4
                        g4.DrawImage( _
                            PicSt2_Bzak0_2_Bkf00.Image, _
                            CInt(ch_Teki1_1_Px(i) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(i) + 38), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i) + 27 - 16 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 16 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g4.Dispose()
                        mx4.Dispose()
                        g.DrawImage( _
                            PicSt2_Bzak0_2_Bkf00.Image, _
                            CInt(ch_Teki1_1_Px(i) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(i) + 38), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i) + 27 - 16 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 16 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g.DrawImage( _
                            PicSt2_Bzak1_3.Image, _
                            CInt(ch_Teki1_1_Px(i) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(i)), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i), _
                            90, 200 _
                        )
                        Dim mx5 As New System.Drawing.Drawing2D.Matrix
                        Dim g5 As System.Drawing.Graphics
                        mx5.RotateAt(16, New System.Drawing.Point(ch_Teki1_1_Px(i) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(i) + 38 + 7, ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i) + 27))
                        g5 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g5.Transform = mx5
                        g5.DrawImage( _
                            PicSt2_Bzak0_2_Bkf00.Image, _
                            CInt(ch_Teki1_1_Px(i) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(i) + 38), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i) + 27 - 16 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 16 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g5.Dispose()
                        mx5.Dispose()
                        Dim mx6 As New System.Drawing.Drawing2D.Matrix
                        Dim g6 As System.Drawing.Graphics
                        mx6.RotateAt(-16, New System.Drawing.Point(ch_Teki1_1_Px(i) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(i) + 38 + 7, ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i) + 27))
                        g6 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g6.Transform = mx6
                        g6.DrawImage( _
                            PicSt2_Bzak0_2_Bkf00.Image, _
                            CInt(ch_Teki1_1_Px(i) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(i) + 38), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i) + 27 - 16 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 16 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g6.Dispose()
                        mx6.Dispose()
                        g.DrawImage( _
                            PicSt2_Bzak0_2_Bkf00.Image, _
                            CInt(ch_Teki1_1_Px(i) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(i) + 38), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i) + 27 - 16 * ch_Teki1_1_BkfCnt1_1(i), _
                            14, 16 * ch_Teki1_1_BkfCnt1_1(i) _
                        )
                        g.DrawImage( _
                            PicSt2_Bzak1_3.Image, _
                            CInt(ch_Teki1_1_Px(i) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(i)), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(i), _
                            90, 200 _
                        )
                        'L
                        g.DrawImage( _
                            PicSt2_Bzak2_4.Image, _
                            CInt(ch_Teki1_1_Px(i) - 35 - 50 - 1.4 * ch_Teki1_1_Rt1_2(i) - 4.5 * ch_Teki1_1_Rt1_3(i) - 5.9 * ch_Teki1_1_Rt1_4(i)), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 44 - 65, _
                            100, 400 _
                        )
                        Dim mx15 As New System.Drawing.Drawing2D.Matrix
                        Dim g15 As System.Drawing.Graphics
                        ' The pivot x is the Bzak2_4 left edge plus 50. That is its middle and
                        ' also the centre of Bzak2_5 (60 wide at edge plus 20) and Bzak2_6 (38
                        ' wide at edge plus 31). The pivot y, Py - 42, is the Bzak2_5 centre. The
                        ' left edge includes -5.9 Rt1_4, the largest sideways rate of any term
                        ' here.
                        mx15.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New System.Drawing.Point(ch_Teki1_1_Px(i) - 35 - 50 - 1.4 * ch_Teki1_1_Rt1_2(i) - 4.5 * ch_Teki1_1_Rt1_3(i) - 5.9 * ch_Teki1_1_Rt1_4(i) + 20 + 30, ch_Teki1_1_Py(i) - 25 - 26 - 44 - 65 + 78 + 40))
                        g15 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g15.Transform = mx15
                        g15.DrawImage( _
                             PicSt2_Bzak2_5.Image, _
                             CInt(ch_Teki1_1_Px(i) - 35 - 50 - 1.4 * ch_Teki1_1_Rt1_2(i) - 4.5 * ch_Teki1_1_Rt1_3(i) - 5.9 * ch_Teki1_1_Rt1_4(i) + 20), _
                             ch_Teki1_1_Py(i) - 25 - 26 - 44 - 65 + 78, _
                             60, 80 _
                         )
                        ' This uses the same band test and Rnd.Next(12) shift as the other
                        ' rotating groups. The fixed position is 63 below the Bzak2_5 top.
                        If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            g15.DrawImage( _
                                PicSt2_Bzak2_6.Image, _
                                CInt(ch_Teki1_1_Px(i) - 35 - 50 - 1.4 * ch_Teki1_1_Rt1_2(i) - 4.5 * ch_Teki1_1_Rt1_3(i) - 5.9 * ch_Teki1_1_Rt1_4(i) + 20 + 11), _
                                ch_Teki1_1_Py(i) - 25 - 26 - 44 - 65 + 78 + 63 - Rnd.Next(12), _
                                38, 58 _
                            )
                        Else
                            g15.DrawImage( _
                                PicSt2_Bzak2_6.Image, _
                                CInt(ch_Teki1_1_Px(i) - 35 - 50 - 1.4 * ch_Teki1_1_Rt1_2(i) - 4.5 * ch_Teki1_1_Rt1_3(i) - 5.9 * ch_Teki1_1_Rt1_4(i) + 20 + 11), _
                                ch_Teki1_1_Py(i) - 25 - 26 - 44 - 65 + 78 + 63, _
                                38, 58 _
                            )
                        End If
                        g15.Dispose()
                        mx15.Dispose()

                        ' The right outermost Bzak2_4 starts at Px + 15 + 1.4 Rt1_2 + 4.5 Rt1_3 +
                        ' 5.9 Rt1_4, mirroring the left about Px + 15. Example: Px 200 with every
                        ' Rt value 0 gives edges 115 and 215, centres 165 and 265, and a midpoint
                        ' of 215.
                        g.DrawImage( _
                            PicSt2_Bzak2_4.Image, _
                            CInt(ch_Teki1_1_Px(i) - 35 + 50 + 1.4 * ch_Teki1_1_Rt1_2(i) + 4.5 * ch_Teki1_1_Rt1_3(i) + 5.9 * ch_Teki1_1_Rt1_4(i)), _
                            ch_Teki1_1_Py(i) - 25 - 26 - 44 - 65, _
                            100, 400 _
                        )
                        Dim mx16 As New System.Drawing.Drawing2D.Matrix
                        Dim g16 As System.Drawing.Graphics
                        ' The right group turns by -1.5 Rt1_10, mirroring the +1.5 on the left,
                        ' with the pivot at the right part's middle.
                        mx16.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(i), New System.Drawing.Point(ch_Teki1_1_Px(i) - 35 + 50 + 1.4 * ch_Teki1_1_Rt1_2(i) + 4.5 * ch_Teki1_1_Rt1_3(i) + 5.9 * ch_Teki1_1_Rt1_4(i) + 20 + 30, ch_Teki1_1_Py(i) - 25 - 26 - 44 - 65 + 78 + 40))
                        g16 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g16.Transform = mx16
                        g16.DrawImage( _
                             PicSt2_Bzak2_5.Image, _
                             CInt(ch_Teki1_1_Px(i) - 35 + 50 + 1.4 * ch_Teki1_1_Rt1_2(i) + 4.5 * ch_Teki1_1_Rt1_3(i) + 5.9 * ch_Teki1_1_Rt1_4(i) + 20), _
                             ch_Teki1_1_Py(i) - 25 - 26 - 44 - 65 + 78, _
                             60, 80 _
                         )
                        If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            g16.DrawImage( _
                                PicSt2_Bzak2_6.Image, _
                                CInt(ch_Teki1_1_Px(i) - 35 + 50 + 1.4 * ch_Teki1_1_Rt1_2(i) + 4.5 * ch_Teki1_1_Rt1_3(i) + 5.9 * ch_Teki1_1_Rt1_4(i) + 20 + 11), _
                                ch_Teki1_1_Py(i) - 25 - 26 - 44 - 65 + 78 + 63 - Rnd.Next(12), _
                                38, 58 _
                            )
                        Else
                            g16.DrawImage( _
                                PicSt2_Bzak2_6.Image, _
                                CInt(ch_Teki1_1_Px(i) - 35 + 50 + 1.4 * ch_Teki1_1_Rt1_2(i) + 4.5 * ch_Teki1_1_Rt1_3(i) + 5.9 * ch_Teki1_1_Rt1_4(i) + 20 + 11), _
                                ch_Teki1_1_Py(i) - 25 - 26 - 44 - 65 + 78 + 63, _
                                38, 58 _
                            )
                        End If
                        g16.Dispose()
                        mx16.Dispose()


                    End If

                    ' Slot 56 is in no range above, so its drawing is left wholly to
                    ' DisplayTeki_56_St2. That routine gets the same CanvasWork and the slot
                    ' index, and it runs while g is still open.
                    If i = 56 Then
                        Call DisplayTeki_56_St2(CanvasWork, i)
                    End If

                End If
                ' This is a separate If rather than an Else, so BonBon is read again after the
                ' drawing above. Values above zero send the slot to Ptn_ch_Teki1_1_BonBon_Cnt.
                ' Negative values match neither test, so such a slot is neither drawn nor passed
                ' on.
                If ch_Teki1_1_BonBon(i) > 0 Then
                    Call Ptn_ch_Teki1_1_BonBon_Cnt(i) 'BonBonÇÃÇ‹Ç∆ÇﬂÇÃâÒÇ∑ÉãÅ[É`Éì
                End If

            End If
        Next i


        ' g is disposed only here, after the last slot. Every rotated Graphics and Matrix has
        ' already been disposed inside its own block.
        g.Dispose()
    End Sub


End Class
