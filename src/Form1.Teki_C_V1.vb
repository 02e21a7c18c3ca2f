' Manages a pool of enemy bullets stored in parallel arrays shared across the partial Form1 class,
' indexed by enemy slot i and bullet slot j. SetTeki1_1_C_V1_Val0_0_0 advances a per-enemy
' counter. For enemy slots listed for the current background m_Back_No, it hands every bullet slot
' to a pattern routine. MoveTeki1_1_C_V1_Val0_0_0 steps each live bullet along its heading, parks
' bullets that leave the play area, and raises the player's hit flag on overlap.
' DrawTeki1_1_C_V1_Val0_0_0 renders live bullets rotated to their heading, picking a sprite by
' background and enemy slot. InitTeki1_1_C_V2_Val0_0_0 resets the separate V2 set of arrays, not
' the V1 arrays the other three routines use.
Option Strict On
Option Explicit On

Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '*******************************************************************************
    '　以下、常に有効な関数(汎用関数)
    '*******************************************************************************
#Region "Tekisub"

    '敵1-1種類目サブルーチン(通常弾)
    Private Sub SetTeki1_1_C_V1_Val0_0_0(ByVal Kazu0 As Integer)

        'カウントアップ
        ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) += 1

        '背景1：自機パネル、キャンディシティ
        If m_Back_No = 1 Then

            ' On background 1 only enemy slots 0-15 and 28-36 fire this bullet type.
            ' DrawTeki1_1_C_V1_Val0_0_0 draws exactly these ranges for background 1. A slot added
            ' here without a matching draw loop would have bullets that move and can hit the
            ' player but are never shown.
            If (Kazu0 >= 0 And Kazu0 <= 15) Or (Kazu0 >= 28 And Kazu0 <= 36) Then
                ' The pattern routine is called once for every bullet slot n, from 0 to the MAX
                ' bound inclusive, on each call. Its handling of each slot is therefore decided
                ' per call, not per bullet.
                For n As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX Step 1
                    SetPtn5Teki1_1_C_V1_Val0_0_0(Kazu0, n)
                Next
                ' The counter was already raised at the top, so it runs 1, 2, … 95 and is then
                ' reset to 0, and the next call makes it 1 again, giving a 95-call cycle. For an
                ' enemy slot outside the listed ranges this reset is skipped, so that counter
                ' keeps rising on every call.
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If

        End If
        '背景2：亡霊の森、亡霊の泉
        If m_Back_No = 2 Then

            ' Background 2 uses enemy slots 0-3, 10-15 and the single slot 56. These match the
            ' three draw loops for background 2.
            If (Kazu0 >= 0 And Kazu0 <= 3) Or (Kazu0 >= 10 And Kazu0 <= 15) Or Kazu0 = 56 Then
                For n As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX Step 1
                    SetPtn5Teki1_1_C_V1_Val0_0_0(Kazu0, n)
                Next
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If

        End If
        '背景3：こうまかんリニューアル
        If m_Back_No = 3 Then

            ' Background 3 uses slots 13-25, 39 and 56. The draw routine gives each group its own
            ' sprite.
            If (Kazu0 >= 13 And Kazu0 <= 25) Or Kazu0 = 39 Or Kazu0 = 56 Then
                For n As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX Step 1
                    SetPtn5Teki1_1_C_V1_Val0_0_0(Kazu0, n)
                Next
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If

        End If
        '背景4：通神殿、暗き神殿、怨念の間
        If m_Back_No = 4 Then

            ' Background 4 uses slots 0-3, 16-27 and 56. Slots 0-3 and 16-27 share one sprite when
            ' drawn.
            If (Kazu0 >= 0 And Kazu0 <= 3) Or (Kazu0 >= 16 And Kazu0 <= 27) Or Kazu0 = 56 Then
                For n As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX Step 1
                    SetPtn5Teki1_1_C_V1_Val0_0_0(Kazu0, n)
                Next
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If

        End If
        '背景5：飛行遺跡、戦闘機械の陣、機械の滝っ地
        If m_Back_No = 5 Then

            ' Background 5 uses slots 0-3, 16-25 and 56. It differs from background 4 only in
            ' stopping at 25 instead of 27.
            If (Kazu0 >= 0 And Kazu0 <= 3) Or (Kazu0 >= 16 And Kazu0 <= 25) Or Kazu0 = 56 Then
                For n As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX Step 1
                    SetPtn5Teki1_1_C_V1_Val0_0_0(Kazu0, n)
                Next
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If

        End If

    End Sub

    '敵1-1種類目移動処理サブルーチン(通常弾)
    Private Sub MoveTeki1_1_C_V1_Val0_0_0()

        '敵の移動処理
        For i As Integer = 0 To ch_Teki1_1_MAX Step 1
            ' Unlike Set and Draw, movement and collision scan every enemy slot from 0 to
            ' ch_Teki1_1_MAX with no background filter. A bullet left active in any slot keeps
            ' moving and can still hit the player even if it is not drawn for the current
            ' background.
            For j As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX Step 1

                ' Active = 1 marks a live bullet. Parked slots with 0 cost only this test and are
                ' otherwise untouched.
                If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then

                    ' The dx and dy values are speeds applied along the angle dr, in radians. For
                    ' example, dx = dy = 4 and dr = π/2 give x += 4·cos(π/2) = 0 and y +=
                    ' 4·sin(π/2) = 4, so the bullet moves straight down because screen y grows
                    ' downward. Using separate dx and dy lets the two axes scale independently.
                    ch_Teki1_1_C_V1_Val0_0_0_x(i, j) += ch_Teki1_1_C_V1_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_C_V1_Val0_0_0_dr(i, j))
                    ch_Teki1_1_C_V1_Val0_0_0_y(i, j) += ch_Teki1_1_C_V1_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_C_V1_Val0_0_0_dr(i, j))

                    ' The bullet is retired once it reaches the outer margin. Horizontally that is
                    ' 130 px beyond the span from WG to B270 + WG, and vertically 60 px above 0 or
                    ' below B480. Because the tests use <= and >=, a bullet sitting exactly on a
                    ' margin is already retired.
                    If ch_Teki1_1_C_V1_Val0_0_0_x(i, j) <= -130 + WG Or ch_Teki1_1_C_V1_Val0_0_0_x(i, j) >= B270 + WG + 130 Or ch_Teki1_1_C_V1_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_C_V1_Val0_0_0_y(i, j) >= B480 + 60 Then

                        ' A retired bullet is parked far to the right at B270 + 2550, at half of
                        ' B480 - 10. This is the same resting position InitTeki1_1_C_V2_Val0_0_0
                        ' writes for the V2 arrays.
                        ch_Teki1_1_C_V1_Val0_0_0_x(i, j) = B270 + 2550
                        ch_Teki1_1_C_V1_Val0_0_0_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_C_V1_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_C_V1_Val0_0_0_dy(i, j) = 0
                        ' Clearing active last hands the slot back to the pattern routine for
                        ' reuse. Zeroing dx and dy keeps a reactivated slot from inheriting the
                        ' old speed unless new values are set.
                        ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 0

                    End If
                    '自機
                    If ch_Teki1_1_C_V1_Val0_0_0_x(i, j) > 0 Then
                        ' The hit test is still reached in the same frame for a bullet just
                        ' parked, because its parked x is positive. Because of the Or, the test
                        ' runs when the player is active, or whenever the hit flag is still 0.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The player's hitbox is the inclusive box from Px+20 to Px+50
                            ' horizontally and from Py+30 to Py+70 vertically, offset from the
                            ' player's origin. With Px = 100 and Py = 200, a bullet at (130, 250)
                            ' hits, while one at (151, 250) misses on x.
                            If ch_Teki1_1_C_V1_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V1_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_V1_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V1_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the flag is set. The bullet is not deactivated, so it
                                    ' keeps flying and sets the flag again on each later frame
                                    ' while it still overlaps.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If

            Next
        Next

    End Sub

    '敵1-1種類目描画サブルーチン(通常弾)
    Private Sub DrawTeki1_1_C_V1_Val0_0_0(ByVal CanvasWork As Bitmap)

        'バック1の描画
        If m_Back_No = 1 Then

            '敵１-１種類目弾１種類目（独自)
            For i As Integer = 0 To 15 Step 1
                ' Background 1 has two loops, because the slot groups 0-15 and 28-36 are not
                ' contiguous. Each loop then picks a sprite by a sub-range of i.
                For j As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX Step 1
                    If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
                        ' The heading dr is converted to degrees, offset by -90 and rounded to a
                        ' whole degree by CType. The pivot is the bullet centre, also rounded. For
                        ' example, dr = π/2 (moving down) gives 0°, so the sprite is drawn as
                        ' stored. dr = 0 (moving right) gives -90°, turning it a quarter turn
                        ' counterclockwise on screen.
                        Dim mt As New Matrix      '回転用ワールド変換行列
                        'テクスチャマッピング用
                        mt.RotateAt(CType(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI, Integer), New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j), Integer)))
                        ' A fresh Graphics is opened on the canvas for each bullet, so that each
                        ' one carries its own Transform. The rotation then applies to the
                        ' DrawImage destination rectangle, and no bullet's transform can carry
                        ' over to the next.
                        Dim Gr As System.Drawing.Graphics
                        Gr = Graphics.FromImage(CanvasWork)
                        Gr.Transform = mt      '座標変換する
                        '転送先(左上･右下の座標指定),転送元(左上･右下の座標指定)
                        If (i >= 0 And i <= 3) Or (i >= 10 And i <= 15) Then
                            ' The destination is centred on the bullet by subtracting half the
                            ' sprite size, for example x - 16 and y - 17 for a 32×34 sprite. The
                            ' source is the top-left 32×34 pixels of the image, drawn at 1:1 scale
                            ' in pixels.
                            Gr.DrawImage(PicSzak1_Val00.Image,
                            New Rectangle(New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 16, Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 17, Integer)), New Size(32, 34)),
                            New Rectangle(New Point(0, 0), New Size(32, 34)),
                            GraphicsUnit.Pixel)
                        End If
                        ' On background 1, slots 4-9 take the larger 38×42 sprite, offset by 19
                        ' and 21 to stay centred.
                        If (i >= 4 And i <= 9) Then
                            Gr.DrawImage(PicSzak2_Val00.Image,
                            New Rectangle(New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 19, Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 21, Integer)), New Size(38, 42)),
                            New Rectangle(New Point(0, 0), New Size(38, 42)),
                            GraphicsUnit.Pixel)
                        End If
                        ' Both the Graphics and the Matrix wrap native GDI+ objects. Disposing
                        ' them per bullet keeps these objects from piling up until finalization,
                        ' which would otherwise happen once per bullet per frame.
                        Gr.Dispose()
                        mt.Dispose()
                    End If
                Next
            Next

            '敵１-１種類目弾２種類目（独自)
            For i As Integer = 28 To 36 Step 1
                ' The second background-1 group covers slots 28-36. Its sprite is chosen by the
                ' sub-ranges 28-33 and 34-36.
                For j As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX Step 1
                    If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
                        Dim mt As New Matrix      '回転用ワールド変換行列
                        'テクスチャマッピング用
                        mt.RotateAt(CType(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI, Integer), New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j), Integer)))
                        Dim Gr As System.Drawing.Graphics
                        Gr = Graphics.FromImage(CanvasWork)
                        Gr.Transform = mt      '座標変換する
                        '転送先(左上･右下の座標指定),転送元(左上･右下の座標指定)
                        If i >= 28 And i <= 33 Then
                            ' Slots 28-33 reuse the 38×42 sprite that slots 4-9 use, with the same
                            ' centring offsets.
                            Gr.DrawImage(PicSzak2_Val00.Image,
                                 New Rectangle(New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 19, Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 21, Integer)), New Size(38, 42)),
                                 New Rectangle(New Point(0, 0), New Size(38, 42)),
                                 GraphicsUnit.Pixel)
                        End If
                        ' Slots 34-36 use a 32×42 sprite, centred by offsets of 16 and 21.
                        If i >= 34 And i <= 36 Then
                            Gr.DrawImage(PicSt1_Bzak0_0_Val00.Image,
                                 New Rectangle(New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 16, Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 21, Integer)), New Size(32, 42)),
                                 New Rectangle(New Point(0, 0), New Size(32, 42)),
                                 GraphicsUnit.Pixel)
                        End If
                        Gr.Dispose()
                        mt.Dispose()
                    End If
                Next
            Next

        End If

        'バック2の描画
        If m_Back_No = 2 Then

            '敵１-１種類目弾１種類目（独自)
            For i As Integer = 0 To 3 Step 1
                ' On background 2, slots 0-3 and 10-15 draw the same 12×32 sprite in two separate
                ' loops, so that slots 4-9 are skipped.
                For j As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX Step 1
                    If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
                        Dim mt As New Matrix      '回転用ワールド変換行列
                        'テクスチャマッピング用
                        mt.RotateAt(CType(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI, Integer), New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j), Integer)))
                        Dim Gr As System.Drawing.Graphics
                        Gr = Graphics.FromImage(CanvasWork)
                        Gr.Transform = mt      '座標変換する
                        '転送先(左上･右下の座標指定),転送元(左上･右下の座標指定)
                        Gr.DrawImage(PicSzak3_Val00.Image,
                                 New Rectangle(New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 6, Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 16, Integer)), New Size(12, 32)),
                                 New Rectangle(New Point(0, 0), New Size(12, 32)),
                                 GraphicsUnit.Pixel)
                        Gr.Dispose()
                        mt.Dispose()
                    End If
                Next
            Next
            '敵１-１種類目弾２種類目（独自)
            For i As Integer = 10 To 15 Step 1
                ' This loop is the same as the 0-3 loop apart from its slot range. A sprite change
                ' for background 2 must be made in both loops.
                For j As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX Step 1
                    If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
                        Dim mt As New Matrix      '回転用ワールド変換行列
                        'テクスチャマッピング用
                        mt.RotateAt(CType(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI, Integer), New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j), Integer)))
                        Dim Gr As System.Drawing.Graphics
                        Gr = Graphics.FromImage(CanvasWork)
                        Gr.Transform = mt      '座標変換する
                        '転送先(左上･右下の座標指定),転送元(左上･右下の座標指定)
                        Gr.DrawImage(PicSzak3_Val00.Image,
                                 New Rectangle(New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 6, Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 16, Integer)), New Size(12, 32)),
                                 New Rectangle(New Point(0, 0), New Size(12, 32)),
                                 GraphicsUnit.Pixel)
                        Gr.Dispose()
                        mt.Dispose()
                    End If
                Next
            Next

            '敵１-１種類目弾３種類目（独自)
            For i As Integer = 56 To 56 Step 1
                ' Slot 56 is a single-slot loop with its own 12×38 sprite, centred by offsets of 6
                ' and 19.
                For j As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX Step 1
                    If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
                        Dim mt As New Matrix      '回転用ワールド変換行列
                        'テクスチャマッピング用
                        mt.RotateAt(CType(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI, Integer), New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j), Integer)))
                        Dim Gr As System.Drawing.Graphics
                        Gr = Graphics.FromImage(CanvasWork)
                        Gr.Transform = mt      '座標変換する
                        '転送先(左上･右下の座標指定),転送元(左上･右下の座標指定)
                        Gr.DrawImage(PicBoss02_Val00.Image,
                                 New Rectangle(New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 6, Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 19, Integer)), New Size(12, 38)),
                                 New Rectangle(New Point(0, 0), New Size(12, 38)),
                                 GraphicsUnit.Pixel)
                        Gr.Dispose()
                        mt.Dispose()
                    End If
                Next
            Next

        End If

        'バック3の描画
        If m_Back_No = 3 Then

            '敵１-１種類目弾１種類目（独自)
            For i As Integer = 13 To 25 Step 1
                ' Background 3 draws slots 13-25 with a narrow 8×28 sprite, centred by offsets of
                ' 4 and 14.
                For j As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX Step 1
                    If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
                        Dim mt As New Matrix      '回転用ワールド変換行列
                        'テクスチャマッピング用
                        mt.RotateAt(CType(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI, Integer), New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j), Integer)))
                        Dim Gr As System.Drawing.Graphics
                        Gr = Graphics.FromImage(CanvasWork)
                        Gr.Transform = mt      '座標変換する
                        '転送先(左上･右下の座標指定),転送元(左上･右下の座標指定)
                        Gr.DrawImage(PicSt3_Bzak0_0_0_Val00.Image,
                                        New Rectangle(New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 4, Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 14, Integer)), New Size(8, 28)),
                                        New Rectangle(New Point(0, 0), New Size(8, 28)),
                                        GraphicsUnit.Pixel)
                        Gr.Dispose()
                        mt.Dispose()
                    End If
                Next
            Next
            '敵１-１種類目弾２種類目（独自)
            For i As Integer = 39 To 39 Step 1
                ' Slot 39 on background 3 uses a square 36×36 sprite, centred by 18 on both axes.
                For j As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX Step 1
                    If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
                        Dim mt As New Matrix      '回転用ワールド変換行列
                        'テクスチャマッピング用
                        mt.RotateAt(CType(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI, Integer), New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j), Integer)))
                        Dim Gr As System.Drawing.Graphics
                        Gr = Graphics.FromImage(CanvasWork)
                        Gr.Transform = mt      '座標変換する
                        '転送先(左上･右下の座標指定),転送元(左上･右下の座標指定)
                        Gr.DrawImage(PicSt3_Bzak1_0_Val00.Image,
                                        New Rectangle(New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 18, Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 18, Integer)), New Size(36, 36)),
                                        New Rectangle(New Point(0, 0), New Size(36, 36)),
                                        GraphicsUnit.Pixel)
                        Gr.Dispose()
                        mt.Dispose()
                    End If
                Next
            Next

            '敵１-１種類目弾３種類目（独自)
            For i As Integer = 56 To 56 Step 1
                ' On background 3, slot 56 uses a 16×42 sprite offset by 8 and 21. Each
                ' background's slot 56 draws from a different image.
                For j As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX Step 1
                    If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
                        Dim mt As New Matrix      '回転用ワールド変換行列
                        'テクスチャマッピング用
                        mt.RotateAt(CType(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI, Integer), New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j), Integer)))
                        Dim Gr As System.Drawing.Graphics
                        Gr = Graphics.FromImage(CanvasWork)
                        Gr.Transform = mt      '座標変換する
                        '転送先(左上･右下の座標指定),転送元(左上･右下の座標指定)
                        Gr.DrawImage(PicBoss03_Val00.Image,
                                        New Rectangle(New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 8, Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 21, Integer)), New Size(16, 42)),
                                        New Rectangle(New Point(0, 0), New Size(16, 42)),
                                        GraphicsUnit.Pixel)
                        Gr.Dispose()
                        mt.Dispose()
                    End If
                Next
            Next

        End If

        'バック4の描画
        If m_Back_No = 4 Then

            '敵１-１種類目弾１種類目（独自)
            For i As Integer = 0 To 3 Step 1
                ' Background 4 slots 0-3 use a square 44×44 sprite, centred by 22 on both axes.
                For j As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX Step 1
                    If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
                        Dim mt As New Matrix      '回転用ワールド変換行列
                        'テクスチャマッピング用
                        mt.RotateAt(CType(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI, Integer), New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j), Integer)))
                        Dim Gr As System.Drawing.Graphics
                        Gr = Graphics.FromImage(CanvasWork)
                        Gr.Transform = mt      '座標変換する
                        '転送先(左上･右下の座標指定),転送元(左上･右下の座標指定)
                        Gr.DrawImage(PicSzak5_Val00.Image,
                                        New Rectangle(New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 22, Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 22, Integer)), New Size(44, 44)),
                                        New Rectangle(New Point(0, 0), New Size(44, 44)),
                                        GraphicsUnit.Pixel)
                        Gr.Dispose()
                        mt.Dispose()
                    End If
                Next
            Next
            '敵１-１種類目弾２種類目（独自)
            For i As Integer = 16 To 27 Step 1
                ' Slots 16-27 on background 4 draw the same 44×44 image as slots 0-3. The separate
                ' loop only skips slots 4-15.
                For j As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX Step 1
                    If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
                        Dim mt As New Matrix      '回転用ワールド変換行列
                        'テクスチャマッピング用
                        mt.RotateAt(CType(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI, Integer), New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j), Integer)))
                        Dim Gr As System.Drawing.Graphics
                        Gr = Graphics.FromImage(CanvasWork)
                        Gr.Transform = mt      '座標変換する
                        '転送先(左上･右下の座標指定),転送元(左上･右下の座標指定)
                        Gr.DrawImage(PicSzak5_Val00.Image,
                                        New Rectangle(New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 22, Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 22, Integer)), New Size(44, 44)),
                                        New Rectangle(New Point(0, 0), New Size(44, 44)),
                                        GraphicsUnit.Pixel)
                        Gr.Dispose()
                        mt.Dispose()
                    End If
                Next
            Next

            '敵１-１種類目弾３種類目（独自)
            For i As Integer = 56 To 56 Step 1
                ' Slot 56 on background 4 uses a 16×40 sprite, centred by offsets of 8 and 20.
                For j As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX Step 1
                    If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
                        Dim mt As New Matrix      '回転用ワールド変換行列
                        'テクスチャマッピング用
                        mt.RotateAt(CType(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI, Integer), New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j), Integer)))
                        Dim Gr As System.Drawing.Graphics
                        Gr = Graphics.FromImage(CanvasWork)
                        Gr.Transform = mt      '座標変換する
                        '転送先(左上･右下の座標指定),転送元(左上･右下の座標指定)
                        Gr.DrawImage(PicBoss04_Val00.Image,
                                        New Rectangle(New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 8, Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 20, Integer)), New Size(16, 40)),
                                        New Rectangle(New Point(0, 0), New Size(16, 40)),
                                        GraphicsUnit.Pixel)
                        Gr.Dispose()
                        mt.Dispose()
                    End If
                Next
            Next

        End If

        'バック5の描画
        If m_Back_No = 5 Then

            '敵１-１種類目弾１種類目（独自)
            For i As Integer = 0 To 3 Step 1
                ' Background 5 slots 0-3 use a 34×40 sprite, centred by offsets of 17 and 20.
                For j As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX Step 1
                    If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
                        Dim mt As New Matrix      '回転用ワールド変換行列
                        'テクスチャマッピング用
                        mt.RotateAt(CType(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI, Integer), New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j), Integer)))
                        Dim Gr As System.Drawing.Graphics
                        Gr = Graphics.FromImage(CanvasWork)
                        Gr.Transform = mt      '座標変換する
                        '転送先(左上･右下の座標指定),転送元(左上･右下の座標指定)
                        Gr.DrawImage(PicSt5_Szak1_Op0_1_Val00.Image,
                                        New Rectangle(New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 17, Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 20, Integer)), New Size(34, 40)),
                                        New Rectangle(New Point(0, 0), New Size(34, 40)),
                                        GraphicsUnit.Pixel)
                        Gr.Dispose()
                        mt.Dispose()
                    End If
                Next
            Next
            '敵１-１種類目弾２種類目（独自)
            For i As Integer = 16 To 25 Step 1
                For j As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX Step 1
                    If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
                        Dim mt As New Matrix      '回転用ワールド変換行列
                        'テクスチャマッピング用
                        mt.RotateAt(CType(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI, Integer), New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j), Integer)))
                        Dim Gr As System.Drawing.Graphics
                        Gr = Graphics.FromImage(CanvasWork)
                        Gr.Transform = mt      '座標変換する
                        '転送先(左上･右下の座標指定),転送元(左上･右下の座標指定)
                        If i >= 16 And i <= 19 Then
                            ' Within background 5, slots 16-19 switch to a different image of the
                            ' same 34×40 size. Only the image changes, not the centring.
                            Gr.DrawImage(PicSt5_Szak1_Hou0_3_Val02.Image,
                                        New Rectangle(New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 17, Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 20, Integer)), New Size(34, 40)),
                                        New Rectangle(New Point(0, 0), New Size(34, 40)),
                                        GraphicsUnit.Pixel)
                        End If
                        ' Slots 20-25 fall back to the same image that slots 0-3 use.
                        If i >= 20 And i <= 25 Then
                            Gr.DrawImage(PicSt5_Szak1_Op0_1_Val00.Image,
                                        New Rectangle(New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 17, Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 20, Integer)), New Size(34, 40)),
                                        New Rectangle(New Point(0, 0), New Size(34, 40)),
                                        GraphicsUnit.Pixel)
                        End If
                        Gr.Dispose()
                        mt.Dispose()
                    End If
                Next
            Next

            '敵１-１種類目弾３種類目（独自)
            For i As Integer = 56 To 56 Step 1
                ' Slot 56 on background 5 uses a 20×40 sprite, centred by offsets of 10 and 20.
                For j As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX Step 1
                    If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
                        Dim mt As New Matrix      '回転用ワールド変換行列
                        'テクスチャマッピング用
                        mt.RotateAt(CType(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI, Integer), New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j), Integer)))
                        Dim Gr As System.Drawing.Graphics
                        Gr = Graphics.FromImage(CanvasWork)
                        Gr.Transform = mt      '座標変換する
                        '転送先(左上･右下の座標指定),転送元(左上･右下の座標指定)
                        Gr.DrawImage(PicBoss05_Val00.Image,
                                        New Rectangle(New Point(CType(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 10, Integer), CType(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 20, Integer)), New Size(20, 40)),
                                        New Rectangle(New Point(0, 0), New Size(20, 40)),
                                        GraphicsUnit.Pixel)
                        Gr.Dispose()
                        mt.Dispose()
                    End If
                Next
            Next

        End If

    End Sub

    '敵1-1種類目初期処理サブルーチン(通常弾)
    Private Sub InitTeki1_1_C_V2_Val0_0_0()

        '敵の初期化１
        For i As Integer = 0 To ch_Teki1_1_MAX Step 1
            ' The reset walks every enemy slot and every V2 bullet slot, with both bounds
            ' inclusive. These are the V2 arrays, so the V1 arrays that Set, Move and Draw use are
            ' not touched here.
            For j As Integer = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX Step 1
                ' Positions start at the same parked point that MoveTeki1_1_C_V1_Val0_0_0 uses for
                ' retired bullets. This keeps a freshly reset bullet well clear of the play area.
                ch_Teki1_1_C_V2_Val0_0_0_x(i, j) = B270 + 2550
                ch_Teki1_1_C_V2_Val0_0_0_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_C_V2_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_bonbon_cnt(i, j) = 0
                ' With active at 0, every V2 slot starts out free, regardless of its other fields.
                ch_Teki1_1_C_V2_Val0_0_0_active(i, j) = 0
            Next
            ' The per-enemy counter is reset once per enemy slot, after all of that enemy's bullet
            ' slots have been cleared.
            ch_Teki1_1_C_V2_Val0_0_0_cnt(i) = 0
        Next

    End Sub

#End Region

End Class
