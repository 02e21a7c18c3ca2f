' Draws and updates the player's shots, the spark fragments thrown off where a shot meets a
' targeted enemy, the player's explosion smoke and the game-over banner, and resets the enemy slot
' arrays. Every effect keeps its state in parallel Form-level arrays indexed by slot, with an
' Active flag of 1 marking a live slot and idle slots parked at (-2550, -3550).
' DisplayJiki1_1Shot1_1 does more than draw: it also hit-tests each shot against the enemies its
' Stb(shot, enemy) link points at, and on contact it clears both the shot and that link.
' MoveJiki1_1_Stb1_1_Shot1_1 keeps spawning fragments for as long as such a link is set, and it
' clears the link once a fragment leaves the screen. DisplayGameOver1_1_1 is the only code here
' that advances the game-over counter, which in turn drives the banner routine.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    '=========================================================
    '(共通)自機1-1弾==============================================
    '-------------------------------------
    Private Sub DisplayJiki1_1Shot1_1(ByVal CanvasWork As Bitmap)
        ' Each active slot is first drawn rotated to its heading. It is then tested against every
        ' enemy it is linked to; a hit draws sparks, deactivates the shot and clears that link.
        ' The slot index picks the sprite: 0–19 use the whole image in a 60x60 box, while 20–99
        ' and 100–MAX use a strip cut from the colour's sheet.
        Dim ctrl As Integer

        For ctrl = 0 To ch_Jiki1_1_Shot1_1_MAX

            ' Only slots flagged exactly 1 are drawn or hit-tested; any other value skips both.
            If ch_Jiki1_1_Shot1_1_Active(ctrl) = 1 Then

                '弾回転描画
                If m_Jiki_No = 1 Or m_Jiki_No = 2 Then
                    Dim gr As Drawing.Graphics
                    Dim mx As System.Drawing.Drawing2D.Matrix

                    mx = New System.Drawing.Drawing2D.Matrix()
                    ' Dr is in radians and is turned into degrees plus 90. For example, Dr = -π/2
                    ' gives 90 - 90 = 0, so the sprite is drawn unrotated. The pivot is the shot's
                    ' own centre, which is why each sprite below is offset by half its size.
                    mx.RotateAt(CSng(90 + ch_Jiki1_1_Shot1_1_Dr(ctrl) * 180 / Math.PI), _
                            New Point(ch_Jiki1_1_Shot1_1_Px(ctrl), ch_Jiki1_1_Shot1_1_Py(ctrl)))
                    ' This Graphics carries the rotation; the flash drawn further down uses a
                    ' separate Graphics, so it is not rotated.
                    gr = Graphics.FromImage(CanvasWork)
                    gr.Transform = mx

                    '自機弾1-1(腕付Ver)-----
                    '茶
                    If ch_Jiki1_1_Shot1_1_No = 1 Or _
                        ch_Jiki1_1_Shot1_1_No = 4 Or _
                        ch_Jiki1_1_Shot1_1_No = 7 Then
                        ' A slot in 0–19 gets the full image scaled into a 60x60 box, so (Px-30,
                        ' Py-30) centres it on the shot.
                        If ctrl >= 0 And ctrl <= 19 Then
                            gr.DrawImage(PicShot1_0.Image, _
                            CInt(ch_Jiki1_1_Shot1_1_Px(ctrl) - 30), _
                            CInt(ch_Jiki1_1_Shot1_1_Py(ctrl) - 30), _
                            60, 60)
                        End If
                        '黒
                        If ctrl >= 20 And ctrl <= 99 Then
                            ' A 12x50 strip is cut at x = 12 of the sheet and drawn at its own
                            ' size; the -6/-25 offsets centre it on the shot.
                            gr.DrawImage(PicShot1_0.Image, _
                            New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(ctrl) - 6, ch_Jiki1_1_Shot1_1_Py(ctrl) - 25), New Size(12, 50)), _
                            New Rectangle(New Point(12, 0), New Size(12, 50)), _
                            GraphicsUnit.Pixel)
                        End If
                        '1-1斬撃
                        If ctrl >= 100 And ctrl <= ch_Jiki1_1_Shot1_1_MAX Then
                            ' The slash range draws exactly what 20–99 draws for this colour.
                            gr.DrawImage(PicShot1_0.Image, _
                            New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(ctrl) - 6, ch_Jiki1_1_Shot1_1_Py(ctrl) - 25), New Size(12, 50)), _
                            New Rectangle(New Point(12, 0), New Size(12, 50)), _
                            GraphicsUnit.Pixel)
                        End If
                        ' Stf is a one-frame flag. The flash is placed at the player's position
                        ' rather than the shot's, and it is cleared at once so it shows for a
                        ' single frame only.
                        If ch_Jiki1_1_Shot1_1_Stf(ctrl) = 1 Then
                            ' This second Graphics has no transform, so the flash stays upright
                            ' whatever the shot's heading.
                            Using g As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicShot1_0_Stf00.Image, _
                                                                        ch_Jiki1_1_Px - 10, _
                                                                        ch_Jiki1_1_Py - 28, _
                                                                     70, 36)
                            End Using
                            ch_Jiki1_1_Shot1_1_Stf(ctrl) = 0
                        End If
                    End If
                    '緑
                    If ch_Jiki1_1_Shot1_1_No = 2 Or _
                        ch_Jiki1_1_Shot1_1_No = 5 Then
                        If ctrl >= 0 And ctrl <= 19 Then
                            ' For the green colour, slots 0–19 behave like the brown ones and use
                            ' the green sheet scaled into 60x60.
                            gr.DrawImage(PicShot2_0.Image, _
                            CInt(ch_Jiki1_1_Shot1_1_Px(ctrl) - 30), _
                            CInt(ch_Jiki1_1_Shot1_1_Py(ctrl) - 30), _
                            60, 60)
                        End If
                        If ctrl >= 20 And ctrl <= 99 Then
                            ' Green strips are 30x60 and cut from the top-left of PicShot2_1,
                            ' centred on the shot with -15/-30.
                            gr.DrawImage(PicShot2_1.Image, _
                            New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(ctrl) - 15, ch_Jiki1_1_Shot1_1_Py(ctrl) - 30), New Size(30, 60)), _
                            New Rectangle(New Point(0, 0), New Size(30, 60)), _
                            GraphicsUnit.Pixel)
                        End If
                        '1-1斬撃
                        If ctrl >= 100 And ctrl <= ch_Jiki1_1_Shot1_1_MAX Then
                            gr.DrawImage(PicShot2_1.Image, _
                            New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(ctrl) - 15, ch_Jiki1_1_Shot1_1_Py(ctrl) - 30), New Size(30, 60)), _
                            New Rectangle(New Point(0, 0), New Size(30, 60)), _
                            GraphicsUnit.Pixel)
                        End If
                        ' The green flash uses the same one-frame flag and the same placement as
                        ' the brown flash.
                        If ch_Jiki1_1_Shot1_1_Stf(ctrl) = 1 Then
                            Using g As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicShot2_0_Stf00.Image, _
                                                                        ch_Jiki1_1_Px - 10, _
                                                                        ch_Jiki1_1_Py - 28, _
                                                                     70, 36)
                            End Using
                            ch_Jiki1_1_Shot1_1_Stf(ctrl) = 0
                        End If
                    End If
                    '紫
                    If ch_Jiki1_1_Shot1_1_No = 3 Or _
                        ch_Jiki1_1_Shot1_1_No = 6 Then
                        If ctrl >= 0 And ctrl <= 19 Then
                            gr.DrawImage(PicShot3_0.Image, _
                            CInt(ch_Jiki1_1_Shot1_1_Px(ctrl) - 30), _
                            CInt(ch_Jiki1_1_Shot1_1_Py(ctrl) - 30), _
                            60, 60)
                        End If
                        '1-3尖塔
                        If ctrl >= 20 And ctrl <= 99 Then
                            ' Purple strips are 14x56 and cut at x = 15, centred on the shot with
                            ' -7/-28.
                            gr.DrawImage(PicShot3_0.Image, _
                            New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(ctrl) - 7, ch_Jiki1_1_Shot1_1_Py(ctrl) - 28), New Size(14, 56)), _
                            New Rectangle(New Point(15, 0), New Size(14, 56)), _
                            GraphicsUnit.Pixel)
                        End If
                        '1-3斬撃
                        If ctrl >= 100 And ctrl <= ch_Jiki1_1_Shot1_1_MAX Then
                            gr.DrawImage(PicShot3_0.Image, _
                            New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(ctrl) - 7, ch_Jiki1_1_Shot1_1_Py(ctrl) - 28), New Size(14, 56)), _
                            New Rectangle(New Point(15, 0), New Size(14, 56)), _
                            GraphicsUnit.Pixel)
                        End If
                        ' The purple flash is larger, 120x60, so it is moved further up and left
                        ' (-35, -42) from the player's position.
                        If ch_Jiki1_1_Shot1_1_Stf(ctrl) = 1 Then
                            Using g As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicShot3_0_Stf00.Image, _
                                                                        ch_Jiki1_1_Px - 35, _
                                                                        ch_Jiki1_1_Py - 42, _
                                                                     120, 60)
                            End Using
                            ch_Jiki1_1_Shot1_1_Stf(ctrl) = 0
                        End If
                    End If
                    ' Both objects are disposed once, after all the colour branches, whichever
                    ' branch ran.
                    gr.Dispose()
                    mx.Dispose()
                End If

                '幻影連射用判定
                Dim ctrl2 As Integer
                ' This loop runs for every active slot, including slots whose sprite was skipped
                ' because of m_Jiki_No.
                For ctrl2 = 0 To ch_Teki1_1_MAX
                    'ターゲットに向っていたら
                    If ch_Jiki1_1_Shot1_1_Stb(ctrl, ctrl2) = 1 Then

                        ' A hit needs the enemy at y ≥ -120 and not already exploding, the shot's
                        ' x within ±30 of the enemy's x, and the shot's y between enemy y + 30 and
                        ' enemy y + 60. For example, an enemy at (100, 200) is hit by a shot at
                        ' (110, 240), but not by one at (110, 220), because 220 - 30 < 200.
                        If ch_Teki1_1_Py(ctrl2) >= -120 And _
                            ch_Teki1_1_BonBon(ctrl2) = 0 And _
                            ch_Jiki1_1_Shot1_1_Px(ctrl) + 30 >= ch_Teki1_1_Px(ctrl2) And _
                            ch_Jiki1_1_Shot1_1_Px(ctrl) <= ch_Teki1_1_Px(ctrl2) + 30 And _
                            ch_Jiki1_1_Shot1_1_Py(ctrl) - 30 >= ch_Teki1_1_Py(ctrl2) And _
                            ch_Jiki1_1_Shot1_1_Py(ctrl) <= ch_Teki1_1_Py(ctrl2) + 60 Then

                            '自機弾1-1(腕付Ver)-----
                            Dim gr As Drawing.Graphics
                            Dim mx As System.Drawing.Drawing2D.Matrix

                            ' The sparks use the same rotation as the shot sprite, so they line up
                            ' with its heading.
                            mx = New System.Drawing.Drawing2D.Matrix()
                            mx.RotateAt(CSng(90 + ch_Jiki1_1_Shot1_1_Dr(ctrl) * 180 / Math.PI), _
                                    New Point(ch_Jiki1_1_Shot1_1_Px(ctrl), ch_Jiki1_1_Shot1_1_Py(ctrl)))
                            gr = Graphics.FromImage(CanvasWork)
                            gr.Transform = mx

                            'ヒットエフェクト---------------------------------------------------------
                            gr.DrawImage(PicMyshot1ygy.Image, _
                                    CInt((ch_Jiki1_1_Shot1_1_Px(ctrl) - 24 - 12)), _
                                    ch_Teki1_1_Py(ctrl2) + 30, 24, 38)
                            ' Four 24x38 sparks are drawn at x offsets -24, +24, -12 and +12 from
                            ' the shot, each shifted by -12 to centre it. The outer pair sits at
                            ' enemy y + 30 and the inner pair at enemy y + 20.
                            gr.DrawImage(PicMyshot1ygy.Image, _
                                    CInt((ch_Jiki1_1_Shot1_1_Px(ctrl) + 24 - 12)), _
                                    ch_Teki1_1_Py(ctrl2) + 30, 24, 38)
                            gr.DrawImage(PicMyshot1ygy.Image, _
                                    CInt((ch_Jiki1_1_Shot1_1_Px(ctrl) - 12 - 12)), _
                                    ch_Teki1_1_Py(ctrl2) + 20, 24, 38)
                            gr.DrawImage(PicMyshot1ygy.Image, _
                                    CInt((ch_Jiki1_1_Shot1_1_Px(ctrl) + 12 - 12)), _
                                    ch_Teki1_1_Py(ctrl2) + 20, 24, 38)

                            ' The ctrl2 loop keeps running after this, so other enemies linked to
                            ' the same shot are still tested in this frame.
                            ch_Jiki1_1_Shot1_1_Active(ctrl) = 0
                            ' With the link cleared, MoveJiki1_1_Stb1_1_Shot1_1 stops spawning new
                            ' fragments for this shot/enemy pair.
                            ch_Jiki1_1_Shot1_1_Stb(ctrl, ctrl2) = 0
                            gr.Dispose()
                            mx.Dispose()
                        End If

                    End If
                Next ctrl2
            End If

        Next ctrl
    End Sub
    '------------------------------
    Private Sub InitJiki1_1_Stb1_1_Shot1_1()
        ' Parks every fragment of every enemy × shot pair off-screen, with zero velocity and
        ' inactive. The loop body runs (Teki MAX+1)·(Shot MAX+1)·(fragment MAX+1) times.
        Dim ctrl As Integer, ctrl2 As Integer, ctrl3 As Integer

        For ctrl = 0 To ch_Teki1_1_MAX
            For ctrl2 = 0 To ch_Jiki1_1_Shot1_1_MAX
                For ctrl3 = 0 To ch_Jiki1_1_Stb1_1_Shot1_1_MAX
                    ch_Jiki1_1_Stb1_1_Shot1_1_Px(ctrl, ctrl2, ctrl3) = -2550
                    ch_Jiki1_1_Stb1_1_Shot1_1_Py(ctrl, ctrl2, ctrl3) = -3550
                    ch_Jiki1_1_Stb1_1_Shot1_1_Dx(ctrl, ctrl2, ctrl3) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Dy(ctrl, ctrl2, ctrl3) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Active(ctrl, ctrl2, ctrl3) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(ctrl, ctrl2, ctrl3) = 0
                Next ctrl3
            Next ctrl2
        Next ctrl
    End Sub
    ''' <summary>
    ''' Fragment arrays are indexed (enemy, shot, fragment), while Stb is indexed (shot, enemy). Any
    ''' inactive fragment respawns each frame for as long as the link is set, and every active
    ''' fragment then moves.
    ''' </summary>
    Private Sub MoveJiki1_1_Stb1_1_Shot1_1()
        Dim ctrl As Integer, ctrl2 As Integer, ctrl3 As Integer

        For ctrl = 0 To ch_Teki1_1_MAX
            For ctrl2 = 0 To ch_Jiki1_1_Shot1_1_MAX
                For ctrl3 = 0 To ch_Jiki1_1_Stb1_1_Shot1_1_MAX
                    'ターゲットに向っていたら
                    If ch_Jiki1_1_Stb1_1_Shot1_1_Active(ctrl, ctrl2, ctrl3) = 0 And _
                     ch_Jiki1_1_Shot1_1_Stb(ctrl2, ctrl) = 1 Then
                        ' A fragment starts at the enemy position + 15 on both axes. With Next(20)
                        ' giving 0 to 19, each axis speed falls in -23..15; for example, 5 - 12 -
                        ' 4 = -11.
                        ch_Jiki1_1_Stb1_1_Shot1_1_Px(ctrl, ctrl2, ctrl3) = ch_Teki1_1_Px(ctrl) + 15
                        ch_Jiki1_1_Stb1_1_Shot1_1_Py(ctrl, ctrl2, ctrl3) = ch_Teki1_1_Py(ctrl) + 15
                        ch_Jiki1_1_Stb1_1_Shot1_1_Dx(ctrl, ctrl2, ctrl3) = _
                            Rnd.Next(20) - Rnd.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_1_Dy(ctrl, ctrl2, ctrl3) = _
                            Rnd.Next(20) - Rnd.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_1_Active(ctrl, ctrl2, ctrl3) = 1
                        ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(ctrl, ctrl2, ctrl3) = 0
                    End If
                    If ch_Jiki1_1_Stb1_1_Shot1_1_Active(ctrl, ctrl2, ctrl3) = 1 Then
                        ch_Jiki1_1_Stb1_1_Shot1_1_Px(ctrl, ctrl2, ctrl3) += _
                            ch_Jiki1_1_Stb1_1_Shot1_1_Dx(ctrl, ctrl2, ctrl3)
                        ch_Jiki1_1_Stb1_1_Shot1_1_Py(ctrl, ctrl2, ctrl3) += _
                            ch_Jiki1_1_Stb1_1_Shot1_1_Dy(ctrl, ctrl2, ctrl3)
                        ' A zero speed is replaced only after this frame's move, so such a
                        ' fragment stands still for one frame and then travels at -20. After that,
                        ' neither axis is ever zero, so the fragment always drifts off-screen.
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Dx(ctrl, ctrl2, ctrl3) = 0 Then
                            ch_Jiki1_1_Stb1_1_Shot1_1_Dx(ctrl, ctrl2, ctrl3) = -20
                        End If
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Dy(ctrl, ctrl2, ctrl3) = 0 Then
                            ch_Jiki1_1_Stb1_1_Shot1_1_Dy(ctrl, ctrl2, ctrl3) = -20
                        End If

                        ' The fragment counts as off-screen 100 px beyond a WG1366 by HG768 area.
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Px(ctrl, ctrl2, ctrl3) <= -100 Or _
                            ch_Jiki1_1_Stb1_1_Shot1_1_Px(ctrl, ctrl2, ctrl3) >= WG1366 + 100 Or _
                            ch_Jiki1_1_Stb1_1_Shot1_1_Py(ctrl, ctrl2, ctrl3) <= -100 Or _
                            ch_Jiki1_1_Stb1_1_Shot1_1_Py(ctrl, ctrl2, ctrl3) >= HG768 + 100 Then
                            ch_Jiki1_1_Stb1_1_Shot1_1_Px(ctrl, ctrl2, ctrl3) = -2550
                            ch_Jiki1_1_Stb1_1_Shot1_1_Py(ctrl, ctrl2, ctrl3) = -3550
                            ' The first fragment of a pair to leave clears the pair's link. Its
                            ' siblings keep flying until they leave, but they are no longer
                            ' respawned.
                            ch_Jiki1_1_Shot1_1_Stb(ctrl2, ctrl) = 0
                            ch_Jiki1_1_Stb1_1_Shot1_1_Active(ctrl, ctrl2, ctrl3) = 0
                        End If
                    End If
                Next ctrl3
            Next ctrl2
        Next ctrl
    End Sub
    ''' <summary>
    ''' Each fragment's 8x8 source tile is chosen by its fragment index: tile x = 8·ctrl3, so
    ''' fragment 3 reads columns 24–31 of the sheet.
    ''' </summary>
    Private Sub Display_Jiki1_1_Stb1_1_Shot1_1(ByVal CanvasWork As Bitmap)
        Dim ctrl As Integer, ctrl2 As Integer, ctrl3 As Integer
        ' A single Graphics serves every fragment and is disposed after the loops.
        Dim g As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)

        For ctrl = 0 To ch_Teki1_1_MAX
            For ctrl2 = 0 To ch_Jiki1_1_Shot1_1_MAX
                For ctrl3 = 0 To ch_Jiki1_1_Stb1_1_Shot1_1_MAX
                    If ch_Jiki1_1_Stb1_1_Shot1_1_Active(ctrl, ctrl2, ctrl3) = 1 Then
                        g.DrawImage(PicHahenen_0_7.Image, _
                            New Rectangle(New Point(ch_Jiki1_1_Stb1_1_Shot1_1_Px(ctrl, ctrl2, ctrl3) - 4, ch_Jiki1_1_Stb1_1_Shot1_1_Py(ctrl, ctrl2, ctrl3) - 4), _
                             New Size(8, 8)), _
                            New Rectangle(New Point(8 * ctrl3, 0), New Size(8, 8)), GraphicsUnit.Pixel)
                    End If
                Next ctrl3
            Next ctrl2
        Next ctrl
        g.Dispose()
    End Sub
    '------------------------------
    Private Sub InitJiki1_1_Bakuhatuen1_1_0()
        ' Besides parking every smoke slot, this also zeroes the shared _cnt counter.
        Dim ctrl As Integer

        For ctrl = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
            ch_Jiki1_1_Bakuhatuen1_1_0_x(ctrl) = -2550
            ch_Jiki1_1_Bakuhatuen1_1_0_y(ctrl) = -3550
            ch_Jiki1_1_Bakuhatuen1_1_0_dx(ctrl) = 0
            ch_Jiki1_1_Bakuhatuen1_1_0_dy(ctrl) = 0
            ch_Jiki1_1_Bakuhatuen1_1_0_active(ctrl) = 0
        Next ctrl
        ch_Jiki1_1_Bakuhatuen1_1_0_cnt = 0
    End Sub
    ''' <summary>
    ''' Smoke spawns only while BonBon_Cnt is in 10..40 and the player's Active is ≥ 2. In that
    ''' window every idle slot respawns each frame, so the cloud is topped up for up to 31 frames.
    ''' </summary>
    Private Sub MoveJiki1_1_Bakuhatuen1_1_0()
        Dim ctrl As Integer

        For ctrl = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
            If ch_Jiki1_1_BonBon_Cnt >= 10 And ch_Jiki1_1_BonBon_Cnt <= 40 Then
                If ch_Jiki1_1_Bakuhatuen1_1_0_active(ctrl) = 0 And _
                     ch_Jiki1_1_Active >= 2 Then
                    ' Smoke starts at the player position + (25, 30). With Next(64) giving 0 to
                    ' 63, each axis speed lies in -64..62.
                    ch_Jiki1_1_Bakuhatuen1_1_0_x(ctrl) = ch_Jiki1_1_Px + 25
                    ch_Jiki1_1_Bakuhatuen1_1_0_y(ctrl) = ch_Jiki1_1_Py + 30
                    ch_Jiki1_1_Bakuhatuen1_1_0_dx(ctrl) = Rnd.Next(64) - Rnd.Next(64) - 1
                    ch_Jiki1_1_Bakuhatuen1_1_0_dy(ctrl) = Rnd.Next(64) - Rnd.Next(64) - 1
                    ch_Jiki1_1_Bakuhatuen1_1_0_active(ctrl) = 1
                End If
            End If
            If ch_Jiki1_1_Bakuhatuen1_1_0_active(ctrl) = 1 Then
                ' A fresh ±19 jitter is added to the position each frame; the stored speed itself
                ' stays fixed.
                ch_Jiki1_1_Bakuhatuen1_1_0_x(ctrl) += _
                        ch_Jiki1_1_Bakuhatuen1_1_0_dx(ctrl) + _
                        Rnd.Next(20) - Rnd.Next(20)
                ch_Jiki1_1_Bakuhatuen1_1_0_y(ctrl) += _
                        ch_Jiki1_1_Bakuhatuen1_1_0_dy(ctrl) + _
                        Rnd.Next(20) - Rnd.Next(20)
                ' As with fragments, zero speeds become -10 on x and -20 on y after the move, so
                ' every puff eventually leaves.
                If ch_Jiki1_1_Bakuhatuen1_1_0_dx(ctrl) = 0 Then
                    ch_Jiki1_1_Bakuhatuen1_1_0_dx(ctrl) = -10
                End If
                If ch_Jiki1_1_Bakuhatuen1_1_0_dy(ctrl) = 0 Then
                    ch_Jiki1_1_Bakuhatuen1_1_0_dy(ctrl) = -20
                End If
                ' The horizontal bounds are shifted by the playfield offset WG, with width B270;
                ' the vertical bounds use B480 with no offset. Both have a 100 px margin.
                If ch_Jiki1_1_Bakuhatuen1_1_0_x(ctrl) <= -100 + WG Or _
                     ch_Jiki1_1_Bakuhatuen1_1_0_x(ctrl) >= B270 + 100 + WG Or _
                     ch_Jiki1_1_Bakuhatuen1_1_0_y(ctrl) <= -100 Or _
                     ch_Jiki1_1_Bakuhatuen1_1_0_y(ctrl) >= B480 + 100 Then
                    ch_Jiki1_1_Bakuhatuen1_1_0_x(ctrl) = -2550
                    ch_Jiki1_1_Bakuhatuen1_1_0_y(ctrl) = -3550
                    ch_Jiki1_1_Bakuhatuen1_1_0_active(ctrl) = 0
                End If
            End If
        Next ctrl
    End Sub
    ''' <summary>
    ''' Only active puffs with bonbon 0 are drawn, and only when m_Back_No ≥ 1. Index bands pick the
    ''' drawn size: 20, 40, 60 and 80 px for 0–64, and the same cycle again for 65–MAX. Each band
    ''' reads an 80x80 cell at x 80, 160, 240 or 400, centred by half its size.
    ''' </summary>
    Private Sub DrawJiki1_1_Bakuhatuen1_1_0(ByVal CanvasWork As Bitmap)
        Dim ctrl As Integer
        Dim g As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)

        For ctrl = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
            If ch_Jiki1_1_Bakuhatuen1_1_0_active(ctrl) = 1 Then
                If ch_Jiki1_1_Bakuhatuen1_1_0_bonbon(ctrl) = 0 Then
                    If m_Back_No >= 1 Then
                        If ctrl >= 0 And ctrl <= 15 Then
                            g.DrawImage(PicZbak5bb.Image, _
                            New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(ctrl) - 10, ch_Jiki1_1_Bakuhatuen1_1_0_y(ctrl) - 10), New Size(20, 20)), _
                            New Rectangle(New Point(80, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                        End If
                        If ctrl >= 16 And ctrl <= 31 Then
                            g.DrawImage(PicZbak5bb.Image, _
                            New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(ctrl) - 20, ch_Jiki1_1_Bakuhatuen1_1_0_y(ctrl) - 20), New Size(40, 40)), _
                            New Rectangle(New Point(160, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                        End If
                        If ctrl >= 32 And ctrl <= 47 Then
                            g.DrawImage(PicZbak5bb.Image, _
                            New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(ctrl) - 30, ch_Jiki1_1_Bakuhatuen1_1_0_y(ctrl) - 30), New Size(60, 60)), _
                            New Rectangle(New Point(240, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                        End If
                        If ctrl >= 48 And ctrl <= 64 Then
                            g.DrawImage(PicZbak5bb.Image, _
                            New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(ctrl) - 40, ch_Jiki1_1_Bakuhatuen1_1_0_y(ctrl) - 40), New Size(80, 80)), _
                            New Rectangle(New Point(400, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                        End If
                        If ctrl >= 65 And ctrl <= 79 Then
                            g.DrawImage(PicZbak5bb.Image, _
                            New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(ctrl) - 10, ch_Jiki1_1_Bakuhatuen1_1_0_y(ctrl) - 10), New Size(20, 20)), _
                            New Rectangle(New Point(80, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                        End If
                        If ctrl >= 80 And ctrl <= 97 Then
                            g.DrawImage(PicZbak5bb.Image, _
                            New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(ctrl) - 20, ch_Jiki1_1_Bakuhatuen1_1_0_y(ctrl) - 20), New Size(40, 40)), _
                            New Rectangle(New Point(160, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                        End If
                        If ctrl >= 98 And ctrl <= 109 Then
                            g.DrawImage(PicZbak5bb.Image, _
                            New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(ctrl) - 30, ch_Jiki1_1_Bakuhatuen1_1_0_y(ctrl) - 30), New Size(60, 60)), _
                            New Rectangle(New Point(240, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                        End If
                        If ctrl >= 110 And ctrl <= ch_Jiki1_1_Bakuhatuen1_1_0_MAX Then
                            g.DrawImage(PicZbak5bb.Image, _
                            New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(ctrl) - 40, ch_Jiki1_1_Bakuhatuen1_1_0_y(ctrl) - 40), New Size(80, 80)), _
                            New Rectangle(New Point(400, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                        End If
                    End If
                End If
            End If
        Next ctrl
        g.Dispose()
    End Sub
    '------------------------------
    Private Sub DisplayGameOverCG_Ptn1_1_1(ByVal CanvasWork As Bitmap, ByVal Img As Image)
        ' With n = Scnt - 41, the banner grows over 41–80: at n = 20 it is 200x100, with left =
        ' base + 200 - 100, so it grows about the centre of the 400x200 box. It stays full size
        ' over 81–140 and shrinks back to its centre over 141–180. At 0–40 and from 181 on,
        ' nothing is drawn.
        Dim g As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
        ' The 2.5·n vertical steps are Doubles that are converted to Integer for the Point, so odd
        ' n lands on a rounded pixel.
        If ch_GameOver_Scnt >= 41 And ch_GameOver_Scnt <= 80 Then

            '作戦失敗：拡大Ptn.
            g.DrawImage(Img, _
            New Rectangle(New Point((B270 - 400) / 2 + WG + 200 - 5 * (ch_GameOver_Scnt - 41), _
                                    (B480 - 200) / 2 + 100 - 2.5 * (ch_GameOver_Scnt - 41)), _
                          New Size(10 * (ch_GameOver_Scnt - 41), 5 * (ch_GameOver_Scnt - 41))), _
            New Rectangle(New Point(0, 0), New Size(400, 200)), GraphicsUnit.Pixel)
        End If
        If ch_GameOver_Scnt >= 81 And ch_GameOver_Scnt <= 140 Then

            '作戦失敗：通常サイズPtn.
            g.DrawImage(Img, _
            New Rectangle(New Point((B270 - 400) / 2 + WG, (B480 - 200) / 2), New Size(400, 200)), _
            New Rectangle(New Point(0, 0), New Size(400, 200)), GraphicsUnit.Pixel)
        End If
        If ch_GameOver_Scnt >= 141 And ch_GameOver_Scnt <= 180 Then

            '作戦失敗：拡大Ptn.
            g.DrawImage(Img, _
            New Rectangle(New Point((B270 - 400) / 2 + WG + 5 * (ch_GameOver_Scnt - 141), _
                                    (B480 - 200) / 2 + 2.5 * (ch_GameOver_Scnt - 141)), _
                          New Size(400 - 10 * (ch_GameOver_Scnt - 141), 200 - 5 * (ch_GameOver_Scnt - 141))), _
            New Rectangle(New Point(0, 0), New Size(400, 200)), GraphicsUnit.Pixel)
        End If
        g.Dispose()
    End Sub
    ''' <summary>
    ''' This runs only while the player's Active is ≥ 2. The counter is bumped before drawing, so
    ''' the first call draws at 1. The image is chosen by m_Jiki_No 1 or 2; any other value still
    ''' advances the counter.
    ''' </summary>
    Private Sub DisplayGameOver1_1_1(ByVal CanvasWork As Bitmap)

        If ch_Jiki1_1_Active >= 2 Then
            ch_GameOver_Scnt += 1
            If m_Jiki_No = 1 Then
                DisplayGameOverCG_Ptn1_1_1(CanvasWork, PicGameOver_J01.Image)
            End If
            If m_Jiki_No = 2 Then
                DisplayGameOverCG_Ptn1_1_1(CanvasWork, PicGameOver_J02.Image)
            End If
            ' The 181st call draws nothing and ends the sequence: the counter goes back to 0,
            ' Active drops to 1 and m_Jiki_Suu is set to 5.
            If ch_GameOver_Scnt >= 181 Then
                ch_GameOver_Scnt = 0
                ch_Jiki1_1_Active = 1
                m_Jiki_Suu = 5
            End If
        End If

    End Sub
    '-------------------------------------------------------
    Private Sub InitTeki1_1()
        ' Every enemy slot is centred horizontally in the playfield for a 30 px wide body, and all
        ' of its timers, pattern modes and velocities are zeroed.
        Dim ctrl As Integer

        For ctrl = 0 To ch_Teki1_1_MAX
            ch_Teki1_1_Px(ctrl) = (B270 - 30) / 2 + WG
            ' -8550 fails the shot hit test's y ≥ -120 check, so a reset enemy cannot be hit.
            ch_Teki1_1_Py(ctrl) = -8550
            ch_Teki1_1_Dx(ctrl) = 0
            ch_Teki1_1_Dy(ctrl) = 0
            ch_Teki1_1_BonBon(ctrl) = 0
            ch_Teki1_1_BonBon_Cnt(ctrl) = 0
            ch_Teki1_1_Active(ctrl) = 0
            ch_Teki1_1_Mrt1_1(ctrl) = 0 '敵-1-1回転モード
            ch_Teki1_1_Mr1_1(ctrl) = 0   '敵1-1パターン
            ch_Teki1_1_Mrt1_2(ctrl) = 0
            ch_Teki1_1_Mr1_2(ctrl) = 0
            ch_Teki1_1_Mrt1_3(ctrl) = 0
            ch_Teki1_1_Mr1_3(ctrl) = 0
            ch_Teki1_1_Drt1_1(ctrl) = 0
            ch_Teki1_1_Dr1_1(ctrl) = 0 '1-1弾方向
            ch_Teki1_1_Drt1_1(ctrl) = 0
            ch_Teki1_1_Dr1_1(ctrl) = 0
            ch_Teki1_1_Rt1_1(ctrl) = 0  '敵1-1-1回転時間
            ch_Teki1_1_Rot1_1(ctrl) = 0 '敵1-1-1回転方向
            ch_Teki1_1_Rt1_2(ctrl) = 0  '敵1-1-2左右移動
            ch_Teki1_1_Rot1_2(ctrl) = 0  '敵1-1-2回転方向
            ch_Teki1_1_Rt1_3(ctrl) = 0   '敵1-1-3回転
            ch_Teki1_1_Rot1_3(ctrl) = 0 '敵1-1-3回転方向
            ch_Teki1_1_Rt1_4(ctrl) = 0  '敵1-1-4上下時間
            ch_Teki1_1_Rt1_5(ctrl) = 0  '敵1-1-5回転時間
            ch_Teki1_1_Rt1_6(ctrl) = 0  '敵1-1-6回転時間
            ch_Teki1_1_Rt1_7(ctrl) = 0  '敵1-1-7休止時間
            ch_Teki1_1_Rt1_8(ctrl) = 0  '敵1-1-7修理時間
            ch_Teki1_1_Rt1_9(ctrl) = 0
            ch_Teki1_1_Rt1_10(ctrl) = 0
            ch_Teki1_1_Sxyt1_1(ctrl) = 0
            ch_Teki1_1_Sx1_1(ctrl) = 0
            ch_Teki1_1_Sx1_2(ctrl) = 0
            ch_Teki1_1_Sy1_1(ctrl) = 0
            ch_Teki1_1_Sy1_2(ctrl) = 0
            ch_Teki1_1_BkfCt1_1(ctrl) = 0
            ch_Teki1_1_BkfCnt1_1(ctrl) = 0
        Next ctrl
    End Sub
End Class
