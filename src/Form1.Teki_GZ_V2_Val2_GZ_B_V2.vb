' Runs two pooled families of paired shots tied to enemy parents, each held as parallel arrays
' indexed by parent j and slot i, with a frame counter cnt(j) per parent. Init parks every slot
' off-screen and inactive; each frame SetTeki raises the counter and, through SetPtn5, has PutTeki
' launch left slot i with right partner 20 + i when the count reaches 5 * i. PutTeki places the
' pair from the parent's Px, Py and Rt1_* values and activates it. For the first family MoveTeki
' steers, advances, retires and hit-tests active shots, and DrawTeki paints them rotated;
' m_Back_No selects which parents take part.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "変数宣言"
#End Region

#Region "グローバル変数"

    '自機関連

    '敵機関連

#End Region

#Region "地上配置と移動 グラディウスⅡ 振動GZ V2_Val2_0_0"

    '********************************************************************************
    '　関 数 名：InitTeki1_1_GZ_V2_Val2_0_0
    '　機能説明：敵メイン1の初期化
    '　　　　　　ステージ２の振動GZ V2_Val2_0_0
    '　　配列数：
    '　　　備考：
    '　　　補足：
    '********************************************************************************
    Private Sub InitTeki1_1_GZ_V2_Val2_0_0()
        Dim i As Integer
        Dim j As Integer

        ' Every parent row and every slot is reset, so this must run before the Set, Put, Move and
        ' Draw routines of this family read the arrays; x is parked at B270 + 2550, y at the
        ' vertical middle (B480 - 10) / 2, and active = 0 keeps MoveTeki and DrawTeki from
        ' touching the slot.
        For j = 0 To ch_Teki1_1_MAX
            For i = 0 To ch_Teki1_1_GZ_V2_Val2_0_0_MAX
                ch_Teki1_1_GZ_V2_Val2_0_0_x(j, i) = B270 + 2550
                ch_Teki1_1_GZ_V2_Val2_0_0_y(j, i) = (B480 - 10) / 2
                ch_Teki1_1_GZ_V2_Val2_0_0_dx(j, i) = 0
                ch_Teki1_1_GZ_V2_Val2_0_0_dy(j, i) = 0
                ch_Teki1_1_GZ_V2_Val2_0_0_dr(j, i) = 0
                ch_Teki1_1_GZ_V2_Val2_0_0_drt(j, i) = 0
                ch_Teki1_1_GZ_V2_Val2_0_0_acnt(j, i) = 0
                ch_Teki1_1_GZ_V2_Val2_0_0_stf(j, i) = 0
                ch_Teki1_1_GZ_V2_Val2_0_0_bonbon(j, i) = 0
                ch_Teki1_1_GZ_V2_Val2_0_0_bonbon_cnt(j, i) = 0
                ch_Teki1_1_GZ_V2_Val2_0_0_active(j, i) = 0 '0:休止中,1:実行中
            Next
            ' Restarting the per-parent counter makes the launch schedule in SetTeki begin again
            ' from its first step.
            ch_Teki1_1_GZ_V2_Val2_0_0_cnt(j) = 0
        Next
    End Sub

    '********************************************************************************
    '　関 数 名：PutTeki1_1_GZ_V2_Val2_0_0(Kazu0, Kazu1)
    '　機能説明：敵キャラをPutする
    '　　　　　　ステージ２の振動GZ V2_Val2_0_0
    '　　配列数：
    '　　　備考：
    '　　　補足：
    '********************************************************************************
    Private Sub PutTeki1_1_GZ_V2_Val2_0_0(Kazu0 As Integer, Kazu1 As Integer)


        ' An active slot is left untouched, so a pair whose count comes round again while still in
        ' flight is neither relaunched nor moved.
        If ch_Teki1_1_GZ_V2_Val2_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Only parents 43 to 46 on background 2 get a position here; for any other parent the
            ' slot keeps its previous x and y (the parked spot after Init or after retirement),
            ' although it is still activated below.
            If m_Back_No = 2 Then
                If Kazu0 >= 43 And Kazu0 <= 46 Then
                    'ｋyプラスと左右配置を同時に行う
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Simplified, left x = Px - 30 - 0.5 * Rt1_2 and right x = Px + 60 + 0.5 *
                        ' Rt1_2, so the pair sits symmetric about Px + 15 with a gap of 90 +
                        ' Rt1_2; e.g. Rt1_2 = 20 gives Px - 40 and Px + 70. Both share y = Py + 35
                        ' - 4 * Rt1_3.
                        ch_Teki1_1_GZ_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 45
                        ch_Teki1_1_GZ_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0) + 200
                    End If
                    ' Slots 20 to 39 are the right-hand partners of slots 0 to 19; SetPtn5 and
                    ' SetPtn3 launch slot i together with slot 20 + i.
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_GZ_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 45
                        ch_Teki1_1_GZ_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0) + 200
                    End If
                    'ｋyプラスと左右配置を同時に行う

                End If
            End If

            ' MoveTeki multiplies dx by cos(dr) and dy by sin(dr), so equal speeds of 10 give a
            ' step of 10 pixels along the heading.
            If Kazu1 >= 0 And Kazu1 <= 39 Then
                'ｋy
                ch_Teki1_1_GZ_V2_Val2_0_0_dx(Kazu0, Kazu1) = 10
                ch_Teki1_1_GZ_V2_Val2_0_0_dy(Kazu0, Kazu1) = 10
            End If

            ' A heading of 90 degrees (pi / 2) gives cos of about 0 and sin = 1, so a fresh shot
            ' starts moving straight down the bitmap, where y grows.
            If Kazu1 >= 0 And Kazu1 <= 39 Then
                'ｋy
                ch_Teki1_1_GZ_V2_Val2_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
            End If

            ' drt = 0 restarts the steering timer read by MoveTeki, and setting active = 1 last
            ' makes the slot visible to MoveTeki and DrawTeki.
            ch_Teki1_1_GZ_V2_Val2_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_GZ_V2_Val2_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_GZ_V2_Val2_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_GZ_V2_Val2_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_GZ_V2_Val2_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_GZ_V2_Val2_0_0_active(Kazu0, Kazu1) = 1 '0:休止中,1:実行中
        End If

    End Sub

    '********************************************************************************
    '　関 数 名：SetPtn1Teki1_1_GZ_V2_Val2_0_0(Kazu0, i)
    '　機能説明：敵キャラを設定する
    '        ：
    '    引数 :
    '    戻値 :
    '　機能説明：
    '　　　　　　ステージ２の振動GZ V2_Val2_0_0
    '　　配列数：
    '　　　備考：
    '　　　補足：
    '********************************************************************************
    Private Sub SetPtn1Teki1_1_GZ_V2_Val2_0_0(Kazu0 As Integer, i As Integer)

        ' Launches only slot i, when the parent's counter equals 5 * i; e.g. i = 3 fires at count
        ' 15.
        If ch_Teki1_1_GZ_V2_Val2_0_0_cnt(Kazu0) = 5 * i Then
            Call PutTeki1_1_GZ_V2_Val2_0_0(Kazu0, i)
        End If

    End Sub

    '********************************************************************************
    '　関 数 名：SetPtn5Teki1_1_GZ_V2_Val2_0_0(Kazu0, i)
    '　機能説明：敵キャラを設定する
    '        ：
    '    引数 :
    '    戻値 :
    '　機能説明：
    '　　　　　　ステージ２の振動GZ V2_Val2_0_0
    '　　配列数：
    '　　　備考：
    '　　　補足：
    '********************************************************************************
    Private Sub SetPtn5Teki1_1_GZ_V2_Val2_0_0(Kazu0 As Integer, i As Integer)

        ' Launches left slot i and its right partner 20 + i on the same frame when the counter
        ' reaches 5 * i, so the 20 pairs are spaced 5 frames apart.
        If ch_Teki1_1_GZ_V2_Val2_0_0_cnt(Kazu0) = 5 * i Then
            Call PutTeki1_1_GZ_V2_Val2_0_0(Kazu0, i)
            Call PutTeki1_1_GZ_V2_Val2_0_0(Kazu0, 20 + i)
        End If

    End Sub

    '********************************************************************************
    '　関 数 名：SetPtn3Teki1_1_GZ_V2_Val2_0_0(Kazu0, i)
    '　機能説明：敵キャラを設定する
    '        ：
    '    引数 :
    '    戻値 :
    '　機能説明：
    '　　　　　　ステージ２の振動GZ V2_Val2_0_0
    '　　配列数：
    '　　　備考：
    '　　　補足：
    '********************************************************************************
    Private Sub SetPtn3Teki1_1_GZ_V2_Val2_0_0(Kazu0 As Integer, i As Integer)

        ' Same pairing as SetPtn5 but at 3 * i, a tighter spacing: pair 4 fires at count 12.
        If ch_Teki1_1_GZ_V2_Val2_0_0_cnt(Kazu0) = 3 * i Then
            Call PutTeki1_1_GZ_V2_Val2_0_0(Kazu0, i)
            Call PutTeki1_1_GZ_V2_Val2_0_0(Kazu0, 20 + i)
        End If

    End Sub

    '********************************************************************************
    '　関 数 名：SetTeki1_1_GZ_V2_Val2_0_0(Kazu0)
    '　機能説明：敵キャラを設定する
    '        ：
    '    引数 : Kazu0 機体の種類
    '    戻値 :
    '　機能説明：
    '　　　　　　ステージ２の振動GZ V2_Val2_0_0
    '　　配列数：
    '　　　備考：
    '　　　補足：
    '********************************************************************************
    Private Sub SetTeki1_1_GZ_V2_Val2_0_0(Kazu0 As Integer)
        Dim i As Integer
        ' The counter is raised before the schedule is tested, so it is at least 1 when checked;
        ' with the reset at 95 the counts run 1 to 95 and the loop matches pairs i = 1 to 19 at
        ' counts 5, 10, ..., 95, at most one pair per frame. The counter rises for every parent
        ' index but is reset only for 43 to 46.
        ch_Teki1_1_GZ_V2_Val2_0_0_cnt(Kazu0) = ch_Teki1_1_GZ_V2_Val2_0_0_cnt(Kazu0) + 1

        If m_Back_No = 2 Then
            If Kazu0 >= 43 And Kazu0 <= 46 Then

                For i = 0 To 19
                    Call SetPtn5Teki1_1_GZ_V2_Val2_0_0(Kazu0, i)
                Next

                ' The reset comes after the loop so pair 19 still fires at count 95; launches then
                ' repeat every 95 frames.
                If ch_Teki1_1_GZ_V2_Val2_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_GZ_V2_Val2_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub

    '********************************************************************************
    '　関 数 名：MoveTeki1_1_GZ_V2_Val2_0_0()
    '　機能説明：これ以降の自機関係が前提となっています
    '　　　　　　敵キャラの移動と描画を行う
    '　　　　　　ステージ２の振動GZ V2_Val2_0_0
    '　　配列数：
    '　　　備考：
    '　　　補足：
    '********************************************************************************
    Private Sub MoveTeki1_1_GZ_V2_Val2_0_0()
        Dim i As Integer
        Dim j As Integer

        For j = 0 To ch_Teki1_1_MAX
            For i = 0 To ch_Teki1_1_GZ_V2_Val2_0_0_MAX
                ' Only active slots are steered, moved, retired and hit-tested; parked slots are
                ' skipped.
                If ch_Teki1_1_GZ_V2_Val2_0_0_active(j, i) = 1 Then
                    If m_Back_No = 2 Then
                        ' Only parents 43 to 46 on background 2 steer; any other active slot keeps
                        ' the heading it was launched with and travels in a straight line.
                        If j >= 43 And j <= 46 Then
                            ' drt counts frames since launch (Put sets it to 0), so the first
                            ' value tested below is 1.
                            ch_Teki1_1_GZ_V2_Val2_0_0_drt(j, i) += 1
                            If i >= 0 And i <= 19 Then
                                ' Left slots: drt 1 to 15 straight down (90 degrees), then 45
                                ' degrees, down and to the right (about +7.07 on each axis at
                                ' speed 10), then 135 degrees, down and to the left (about -7.07,
                                ' +7.07).
                                If ch_Teki1_1_GZ_V2_Val2_0_0_drt(j, i) >= 1 And ch_Teki1_1_GZ_V2_Val2_0_0_drt(j, i) <= 15 Then
                                    ch_Teki1_1_GZ_V2_Val2_0_0_dr(j, i) = 90 * Math.PI / 180
                                End If
                                If ch_Teki1_1_GZ_V2_Val2_0_0_drt(j, i) >= 16 And ch_Teki1_1_GZ_V2_Val2_0_0_drt(j, i) <= 30 Then
                                    ch_Teki1_1_GZ_V2_Val2_0_0_dr(j, i) = 45 * Math.PI / 180
                                End If
                                If ch_Teki1_1_GZ_V2_Val2_0_0_drt(j, i) >= 31 And ch_Teki1_1_GZ_V2_Val2_0_0_drt(j, i) <= 45 Then
                                    ch_Teki1_1_GZ_V2_Val2_0_0_dr(j, i) = 135 * Math.PI / 180
                                End If
                                ' At 45 the 135-degree branch has already run for this frame, then
                                ' drt drops to 16 and the next frame reads 17; after the first
                                ' cycle each zigzag lasts 29 frames, 14 at 45 degrees (17 to 30)
                                ' and 15 at 135 degrees (31 to 45).
                                If ch_Teki1_1_GZ_V2_Val2_0_0_drt(j, i) >= 45 Then ch_Teki1_1_GZ_V2_Val2_0_0_drt(j, i) = 16
                            End If
                            ' Right slots use the same timing with 45 and 135 swapped, so each
                            ' pair mirrors about a vertical line: while the left shot drifts right
                            ' the right one drifts left, and the pair closes, then widens.
                            If i >= 20 And i <= 39 Then
                                If ch_Teki1_1_GZ_V2_Val2_0_0_drt(j, i) >= 1 And ch_Teki1_1_GZ_V2_Val2_0_0_drt(j, i) <= 15 Then
                                    ch_Teki1_1_GZ_V2_Val2_0_0_dr(j, i) = 90 * Math.PI / 180
                                End If
                                If ch_Teki1_1_GZ_V2_Val2_0_0_drt(j, i) >= 16 And ch_Teki1_1_GZ_V2_Val2_0_0_drt(j, i) <= 30 Then
                                    ch_Teki1_1_GZ_V2_Val2_0_0_dr(j, i) = 135 * Math.PI / 180
                                End If
                                If ch_Teki1_1_GZ_V2_Val2_0_0_drt(j, i) >= 31 And ch_Teki1_1_GZ_V2_Val2_0_0_drt(j, i) <= 45 Then
                                    ch_Teki1_1_GZ_V2_Val2_0_0_dr(j, i) = 45 * Math.PI / 180
                                End If
                                If ch_Teki1_1_GZ_V2_Val2_0_0_drt(j, i) >= 45 Then ch_Teki1_1_GZ_V2_Val2_0_0_drt(j, i) = 16
                            End If
                        End If
                    End If
                    'ｋy
                    ch_Teki1_1_GZ_V2_Val2_0_0_x(j, i) += ch_Teki1_1_GZ_V2_Val2_0_0_dx(j, i) * Math.Cos(ch_Teki1_1_GZ_V2_Val2_0_0_dr(j, i))
                    'ｋy
                    ch_Teki1_1_GZ_V2_Val2_0_0_y(j, i) += ch_Teki1_1_GZ_V2_Val2_0_0_dy(j, i) * Math.Sin(ch_Teki1_1_GZ_V2_Val2_0_0_dr(j, i))
                    ' A shot more than 130 pixels past the horizontal bounds (offset by WG) or 60
                    ' pixels past the vertical bounds is parked back at the Init position with
                    ' zero speed and made inactive, freeing the slot for a later Put; dr and drt
                    ' are left as they are.
                    If ch_Teki1_1_GZ_V2_Val2_0_0_x(j, i) <= -1 * 130 + WG Or ch_Teki1_1_GZ_V2_Val2_0_0_x(j, i) >= B270 + WG + 130 Or
                    ch_Teki1_1_GZ_V2_Val2_0_0_y(j, i) <= -1 * 60 Or ch_Teki1_1_GZ_V2_Val2_0_0_y(j, i) >= B480 + 60 Then
                        ch_Teki1_1_GZ_V2_Val2_0_0_x(j, i) = B270 + 2550
                        ch_Teki1_1_GZ_V2_Val2_0_0_y(j, i) = (B480 - 10) / 2
                        ch_Teki1_1_GZ_V2_Val2_0_0_dx(j, i) = 0
                        ch_Teki1_1_GZ_V2_Val2_0_0_dy(j, i) = 0
                        ch_Teki1_1_GZ_V2_Val2_0_0_active(j, i) = 0 '0:休止中,1:実行中
                    End If
                    ' Only shots with positive x are tested against the player ship.
                    If ch_Teki1_1_GZ_V2_Val2_0_0_x(j, i) > 0 Then
                        ' The test runs when the player is active (Active = 1) or not yet flagged
                        ' (BonBon = 0); the hit box spans Px + 20 to Px + 50 (30 wide) and Py + 30
                        ' to Py + 70 (40 tall), and a hit only sets ch_Jiki1_1_BonBon = 1, leaving
                        ' the shot in flight.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_GZ_V2_Val2_0_0_x(j, i) >= (ch_Jiki1_1_Px + 20) And ch_Teki1_1_GZ_V2_Val2_0_0_x(j, i) <= (ch_Jiki1_1_Px + 50) Then
                                If ch_Teki1_1_GZ_V2_Val2_0_0_y(j, i) >= (ch_Jiki1_1_Py + 30) And ch_Teki1_1_GZ_V2_Val2_0_0_y(j, i) <= (ch_Jiki1_1_Py + 70) Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next

    End Sub

    '********************************************************************************
    '　関 数 名：DrawTeki1_1_GZ_V2_Val2_0_0()
    '　機能説明：敵キャラの移動と描画を行う
    '　　　　　　ステージ２の振動GZ V2_Val2_0_0
    '　　配列数：
    '　　　備考：
    '　　　補足：
    '********************************************************************************
    Private Sub DrawTeki1_1_GZ_V2_Val2_0_0(CanvasWork As Bitmap)
        Dim j As Integer
        Dim i As Integer

        ' Drawing happens only on background 2 and only for parents 43 to 46, the same parents
        ' MoveTeki steers.
        If m_Back_No = 2 Then

            For j = 43 To 46
                For i = 0 To ch_Teki1_1_GZ_V2_Val2_0_0_MAX
                    If ch_Teki1_1_GZ_V2_Val2_0_0_active(j, i) = 1 Then
                        Dim g0 As System.Drawing.Graphics
                        Dim m As New System.Drawing.Drawing2D.Matrix()
                        ' The rotation is the heading in degrees minus 90, about the shot's
                        ' centre, so a 90-degree heading draws the sprite unrotated, 45 tilts it
                        ' by -45 degrees and 135 by +45; CInt rounds the angle to a whole degree.
                        m.RotateAt(CInt(-90 + ch_Teki1_1_GZ_V2_Val2_0_0_dr(j, i) * 180 / Math.PI), New Point(ch_Teki1_1_GZ_V2_Val2_0_0_x(j, i), ch_Teki1_1_GZ_V2_Val2_0_0_y(j, i)))
                        ' A Graphics object is opened on the shared canvas for each shot so its
                        ' transform applies to that shot alone; it and the matrix are disposed
                        ' right after the draw.
                        g0 = System.Drawing.Graphics.FromImage(CanvasWork)
                        g0.Transform = m

                        If j >= 43 And j <= 46 Then
                            ' Copies the 42 x 46 top-left region of the sprite image into a
                            ' rectangle placed so that (x, y) is its centre; the Double
                            ' coordinates are converted to integers for the Point.
                            g0.DrawImage(PicSt2_Bzak2_3_Val01.Image, New Rectangle(New Point(ch_Teki1_1_GZ_V2_Val2_0_0_x(j, i) - 42 / 2, ch_Teki1_1_GZ_V2_Val2_0_0_y(j, i) - 46 / 2), New Size(42, 46)), New Rectangle(New Point(0, 0), New Size(42, 46)), GraphicsUnit.Pixel)
                        End If
                        g0.Dispose()
                        m.Dispose()

                    End If
                Next
            Next
        End If

    End Sub
#End Region

#Region "背景配置と移動　グラディウスⅡ 自機爆風弾GZ B_V2_Val0_0_0　(IsBombJ_IsAutoG_IsBackB_V2_Val0_0_0)"

    '********************************************************************************
    '　関 数 名：InitTeki1_1_GZ_B_V2_Val0_0_0
    '　機能説明：敵メイン1の初期化
    '　　　　　　ステージ２の自機爆風弾GZ B_V2_Val0_0_0
    '　　配列数：
    '　　　備考：
    '　　　補足：
    '********************************************************************************
    Private Sub InitTeki1_1_GZ_B_V2_Val0_0_0()
        Dim i As Integer
        Dim j As Integer

        ' Same reset as the first family over this family's own arrays and counter; it must run
        ' before this family's SetTeki and PutTeki use them.
        For j = 0 To ch_Teki1_1_MAX
            For i = 0 To ch_Teki1_1_GZ_B_V2_Val0_0_0_MAX
                ch_Teki1_1_GZ_B_V2_Val0_0_0_x(j, i) = B270 + 2550
                ch_Teki1_1_GZ_B_V2_Val0_0_0_y(j, i) = (B480 - 10) / 2
                ch_Teki1_1_GZ_B_V2_Val0_0_0_dx(j, i) = 0
                ch_Teki1_1_GZ_B_V2_Val0_0_0_dy(j, i) = 0
                ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(j, i) = 0
                ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(j, i) = 0
                ch_Teki1_1_GZ_B_V2_Val0_0_0_acnt(j, i) = 0
                ch_Teki1_1_GZ_B_V2_Val0_0_0_stf(j, i) = 0
                ch_Teki1_1_GZ_B_V2_Val0_0_0_bonbon(j, i) = 0
                ch_Teki1_1_GZ_B_V2_Val0_0_0_bonbon_cnt(j, i) = 0
                ch_Teki1_1_GZ_B_V2_Val0_0_0_active(j, i) = 0 '0:休止中,1:実行中
            Next
            ch_Teki1_1_GZ_B_V2_Val0_0_0_cnt(j) = 0
        Next
    End Sub

    '********************************************************************************
    '　関 数 名：PutTeki1_1_GZ_B_V2_Val0_0_0(Kazu0, Kazu1)
    '　機能説明：敵キャラをPutする
    '　　　　　　ステージ２の自機爆風弾GZ B_V2_Val0_0_0
    '　　配列数：
    '　　　備考：
    '　　　補足：
    '********************************************************************************
    Private Sub PutTeki1_1_GZ_B_V2_Val0_0_0(Kazu0 As Integer, Kazu1 As Integer)


        ' Inactive slots only; the position branches below depend on m_Back_No and the parent
        ' index, and a parent outside all of them keeps the slot's previous coordinates.
        If ch_Teki1_1_GZ_B_V2_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No = 1 Then
                If Kazu0 >= 34 And Kazu0 <= 36 Then
                    'ｋyプラスと左右配置を同時に行う
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Background 1, parents 34 to 36: left x = Px - 57 - 0.7 * Rt1_2 - 4.4 *
                        ' Rt1_3 and right x = Px + 87 + 0.7 * Rt1_2 + 4.4 * Rt1_3, so the pair is
                        ' centred on Px + 15 (gap 144 at zero Rt values); both use y = Py - 142 +
                        ' 4 * Rt1_4.
                        ch_Teki1_1_GZ_B_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 21 - 36 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 4.4 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_GZ_B_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(Kazu0)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_GZ_B_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 21 + 36 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 4.4 * ch_Teki1_1_Rt1_3(Kazu0) + 72
                        ch_Teki1_1_GZ_B_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(Kazu0)
                    End If

                    ' The 90-degree heading is set only in this background-1 branch; shots placed
                    ' by the background-2 branches keep whatever dr their slot already held, which
                    ' is 0 after Init.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        'ｋy
                        ch_Teki1_1_GZ_B_V2_Val0_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                    'ｋyプラスと左右配置を同時に行う
                End If
            End If

            If m_Back_No = 2 Then
                If Kazu0 >= 16 And Kazu0 <= 19 Then
                    'ｋyプラスと左右配置を同時に行う
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Background 2, parents 16 to 19: left x = Px + 15 - 1.4 * Rt1_2 - 4.5 *
                        ' Rt1_3 and right x = Px + 15 + 1.4 * Rt1_2 + 4.5 * Rt1_3, a gap of 2.8 *
                        ' Rt1_2 + 9 * Rt1_3; both y = Py - 95. With Rt1_2 = Rt1_3 = 0 both shots
                        ' start at the same point.
                        ch_Teki1_1_GZ_B_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 80
                        ch_Teki1_1_GZ_B_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 44
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_GZ_B_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 2 * 20 + 1.4 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_GZ_B_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 44
                    End If
                    'ｋyプラスと左右配置を同時に行う
                End If
            End If

            If m_Back_No = 2 Then
                If Kazu0 >= 40 And Kazu0 <= 42 Then
                    'ｋyプラスと左右配置を同時に行う
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Background 2, parents 40 to 42: left x = Px - 92 - 0.7 * Rt1_2 - 1.1 *
                        ' Rt1_3 and right x = Px + 122 + 0.7 * Rt1_2 + 1.1 * Rt1_3, again centred
                        ' on Px + 15 (gap 214 at zero Rt values); both y = Py - 204.
                        ch_Teki1_1_GZ_B_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 48 - 63 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 1.1 * ch_Teki1_1_Rt1_3(Kazu0) + 19 * 1
                        ch_Teki1_1_GZ_B_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 48 - 42 - 61 - 97 + 44
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_GZ_B_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 48 + 63 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 1.1 * ch_Teki1_1_Rt1_3(Kazu0) + 107
                        ch_Teki1_1_GZ_B_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 48 - 42 - 61 - 97 + 44
                    End If
                    'ｋyプラスと左右配置を同時に行う

                End If
            End If

            ' Speed 10 on each axis for slots 0 to 39, whichever branch placed them.
            If Kazu1 >= 0 And Kazu1 <= 39 Then
                'ｋy
                ch_Teki1_1_GZ_B_V2_Val0_0_0_dx(Kazu0, Kazu1) = 10
                ch_Teki1_1_GZ_B_V2_Val0_0_0_dy(Kazu0, Kazu1) = 10
            End If

            ' Resets the per-shot timers and flags and marks the slot active; activation happens
            ' even when no position branch matched.
            ch_Teki1_1_GZ_B_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_GZ_B_V2_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_GZ_B_V2_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_GZ_B_V2_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_GZ_B_V2_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_GZ_B_V2_Val0_0_0_active(Kazu0, Kazu1) = 1 '0:休止中,1:実行中
        End If

    End Sub

    '********************************************************************************
    '　関 数 名：SetPtn1Teki1_1_GZ_B_V2_Val0_0_0(Kazu0, i)
    '　機能説明：敵キャラを設定する
    '        ：
    '    引数 :
    '    戻値 :
    '　機能説明：
    '　　　　　　ステージ２の自機爆風弾GZ B_V2_Val0_0_0
    '　　配列数：
    '　　　備考：
    '　　　補足：
    '********************************************************************************
    Private Sub SetPtn1Teki1_1_GZ_B_V2_Val0_0_0(Kazu0 As Integer, i As Integer)

        ' Fires slot i alone when this family's counter equals 5 * i.
        If ch_Teki1_1_GZ_B_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
            Call PutTeki1_1_GZ_B_V2_Val0_0_0(Kazu0, i)
        End If

    End Sub

    '********************************************************************************
    '　関 数 名：SetPtn5Teki1_1_GZ_B_V2_Val0_0_0(Kazu0, i)
    '　機能説明：敵キャラを設定する
    '        ：
    '    引数 :
    '    戻値 :
    '　機能説明：
    '　　　　　　ステージ２の自機爆風弾GZ B_V2_Val0_0_0
    '　　配列数：
    '　　　備考：
    '　　　補足：
    '********************************************************************************
    Private Sub SetPtn5Teki1_1_GZ_B_V2_Val0_0_0(Kazu0 As Integer, i As Integer)

        ' Fires left slot i with its right partner 20 + i at count 5 * i, giving 20 pairs 5 frames
        ' apart.
        If ch_Teki1_1_GZ_B_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
            Call PutTeki1_1_GZ_B_V2_Val0_0_0(Kazu0, i)
            Call PutTeki1_1_GZ_B_V2_Val0_0_0(Kazu0, 20 + i)
        End If

    End Sub

    '********************************************************************************
    '　関 数 名：SetPtn3Teki1_1_GZ_B_V2_Val0_0_0(Kazu0, i)
    '　機能説明：敵キャラを設定する
    '        ：
    '    引数 :
    '    戻値 :
    '　機能説明：
    '　　　　　　ステージ２の自機爆風弾GZ B_V2_Val0_0_0
    '　　配列数：
    '　　　備考：
    '　　　補足：
    '********************************************************************************
    Private Sub SetPtn3Teki1_1_GZ_B_V2_Val0_0_0(Kazu0 As Integer, i As Integer)

        ' Pairs fire at count 3 * i instead, so they come every 3 frames.
        If ch_Teki1_1_GZ_B_V2_Val0_0_0_cnt(Kazu0) = 3 * i Then
            Call PutTeki1_1_GZ_B_V2_Val0_0_0(Kazu0, i)
            Call PutTeki1_1_GZ_B_V2_Val0_0_0(Kazu0, 20 + i)
        End If

    End Sub

    '********************************************************************************
    '　関 数 名：SetTeki1_1_GZ_B_V2_Val0_0_0(Kazu0)
    '　機能説明：敵キャラを設定する
    '        ：
    '    引数 : Kazu0 機体の種類
    '    戻値 :
    '　機能説明：
    '　　　　　　ステージ２の自機爆風弾GZ B_V2_Val0_0_0
    '　　配列数：
    '　　　備考：
    '　　　補足：
    '********************************************************************************
    Private Sub SetTeki1_1_GZ_B_V2_Val0_0_0(Kazu0 As Integer)
        Dim i As Integer
        ' Raised before the checks, as in the first family, so with the reset at 95 pairs 1 to 19
        ' fire at counts 5 to 95 and the cycle repeats every 95 frames.
        ch_Teki1_1_GZ_B_V2_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_GZ_B_V2_Val0_0_0_cnt(Kazu0) + 1

        ' Background 1 launches for parents 34 to 36, the range Put positions for that background.
        If m_Back_No = 1 Then
            If Kazu0 >= 34 And Kazu0 <= 36 Then

                For i = 0 To 19
                    Call SetPtn5Teki1_1_GZ_B_V2_Val0_0_0(Kazu0, i)
                Next

                If ch_Teki1_1_GZ_B_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_GZ_B_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 2 Then
            ' Background 2 launches for parents 18, 19 and 40 to 42; Put holds positions for
            ' parents 16 to 19 and 40 to 42 on this background.
            If Kazu0 = 18 Or Kazu0 = 19 Or (Kazu0 >= 40 And Kazu0 <= 42) Then

                For i = 0 To 19
                    Call SetPtn5Teki1_1_GZ_B_V2_Val0_0_0(Kazu0, i)
                Next

                ' Same 95-frame reset, applied after the loop so pair 19 still fires at count 95.
                If ch_Teki1_1_GZ_B_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_GZ_B_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

#End Region

End Class
