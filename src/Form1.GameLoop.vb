' Runs the shooter one timer tick at a time. Timer1_Tick advances the shared clock m_GameTime,
' paints every layer back to front onto the CanvasWork bitmap and shows it. It then moves the
' ship, shots and enemies, runs the wave spawners and lets GameLoop advance the stage. m_GameTime
' and m_Back_No together act as a state machine: negative times play the title, Back_No 0 counts
' up to 200 (with ship choice from 101), and stages 1 to 6 restart at time 1, which triggers
' InitData1_1, with play from 201. Form1_KeyDown only sets speeds, selections and flags that the
' next tick reads.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ship speed in pixels a tick along x, set by the steering keys and applied by MoveJiki1_1
    ''' only while the ship flies in play; InitData1_1 zeroes it.
    ''' </summary>
    Private ch_Jiki1_1_Dx As Integer
    ''' <summary>
    ''' Ship speed along y, handled the same way; negative values move up the screen.
    ''' </summary>
    Private ch_Jiki1_1_Dy As Integer
    ''' <summary>
    ''' Lean counter fed by steering toward negative x. Display_Jiki1_1 tilts by (Sx1_1 - Sx1_2) / 2
    ''' degrees, so it tilts the ship opposite to Sx1_1. Keys add 2 while it is at most 20 (cap 22),
    ''' and MoveJiki1_1 takes 1 off a tick.
    ''' </summary>
    Private ch_Jiki1_1_Sx1_2 As Integer
    ''' <summary>
    ''' Flame stretch fed by steering toward positive x: keys add 4 while it is at most 20 (so at
    ''' most 24), and it falls by 1 a tick; Display_Jiki1_1 lengthens the flame by half of Sy1_1 +
    ''' Sy1_2.
    ''' </summary>
    Private ch_Jiki1_1_Sy1_1 As Integer
    ''' <summary>
    ''' The matching flame stretch counter fed by steering toward negative x.
    ''' </summary>
    Private ch_Jiki1_1_Sy1_2 As Integer

    ''' <summary>
    ''' Zooms a caption in, holds it, then zooms it out over 200 ticks after Suu200, all centred on
    ''' (270 + WG, 360). The three windows are inclusive and back to back: 1 to 36, 37 to 163 and
    ''' 164 to 200 past Suu200.
    ''' </summary>
    Private Sub Draw_Text_2dCg1_1_1(ByVal CanvasWork As Bitmap, ByVal ImageCg As Image, ByVal Suu200 As Integer)
        ' Zoom-in: t = m_GameTime - (1 + Suu200) runs from 0 to 35. The image spins 10 degrees a
        ' tick about the centre and grows 6.6 by 2.2 pixels a tick, its top-left pulled back by
        ' half of that so it stays centred. At t = 35 it is 231 by 77 and turned 350 degrees.
        If m_GameTime >= 1 + Suu200 And m_GameTime <= 36 + Suu200 Then
            Dim mtx As New System.Drawing.Drawing2D.Matrix()
            mtx.RotateAt(10 * (m_GameTime - (1 + Suu200)), New Point(270 + WG, 360))
            Dim g As System.Drawing.Graphics
            g = System.Drawing.Graphics.FromImage(CanvasWork)
            g.Transform = mtx
            g.DrawImage(ImageCg, CSng(270 + WG - 3.3 * (m_GameTime - (1 + Suu200))), CSng(360 - 1.1 * (m_GameTime - (1 + Suu200))), CSng(6.6 * (m_GameTime - (1 + Suu200))), CSng(2.2 * (m_GameTime - (1 + Suu200))))
            g.Dispose()
            mtx.Dispose()
        End If
        ' Hold: drawn flat at 240 by 80 with top-left (150 + WG, 320), which centres it on the
        ' same point (150 + 120 = 270, 320 + 40 = 360).
        If m_GameTime >= 37 + Suu200 And m_GameTime <= 163 + Suu200 Then
            Dim Ga As Graphics
            Ga = Graphics.FromImage(CanvasWork)
            Ga.DrawImage(ImageCg, 150 + WG, 320, 240, 80)
            Ga.Dispose()
        End If
        ' Zoom-out mirrors the zoom-in, spinning the other way and shrinking from 240 by 80. At t
        ' = 36 (m_GameTime = 200 + Suu200) it is 2.4 by 0.8 pixels after a full turn.
        If m_GameTime >= 164 + Suu200 And m_GameTime <= 200 + Suu200 Then
            Dim mtx As New System.Drawing.Drawing2D.Matrix()
            mtx.RotateAt(-10 * (m_GameTime - (164 + Suu200)), New Point(270 + WG, 360))
            Dim g As System.Drawing.Graphics
            g = System.Drawing.Graphics.FromImage(CanvasWork)
            g.Transform = mtx
            g.DrawImage(ImageCg, CSng(150 + WG + 3.3 * (m_GameTime - (164 + Suu200))), CSng(320 + 1.1 * (m_GameTime - (164 + Suu200))), CSng(240 - 6.6 * (m_GameTime - (164 + Suu200))), CSng(80 - 2.2 * (m_GameTime - (164 + Suu200))))
            g.Dispose()
            mtx.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Same three-phase caption as Draw_Text_2dCg1_1_1, shifted down by SuuY. Both the rotation
    ''' centre and the drawn rectangle add SuuY, so the spin stays about the caption's own centre.
    ''' </summary>
    Private Sub Draw_Text_2dCg1_1_2(ByVal CanvasWork As Bitmap, ByVal ImageCg As Image, ByVal SuuY As Integer, ByVal Suu200 As Integer)
        If m_GameTime >= 1 + Suu200 And m_GameTime <= 36 + Suu200 Then
            Dim mtx As New System.Drawing.Drawing2D.Matrix()
            mtx.RotateAt(10 * (m_GameTime - (1 + Suu200)), New Point(270 + WG, 360 + SuuY))
            Dim g As System.Drawing.Graphics
            g = System.Drawing.Graphics.FromImage(CanvasWork)
            g.Transform = mtx
            g.DrawImage(ImageCg, CSng(270 + WG - 3.3 * (m_GameTime - (1 + Suu200))), CSng(360 - 1.1 * (m_GameTime - (1 + Suu200)) + SuuY), CSng(6.6 * (m_GameTime - (1 + Suu200))), CSng(2.2 * (m_GameTime - (1 + Suu200))))
            g.Dispose()
            mtx.Dispose()
        End If
        If m_GameTime >= 37 + Suu200 And m_GameTime <= 163 + Suu200 Then
            Dim Ga As Graphics
            Ga = Graphics.FromImage(CanvasWork)
            Ga.DrawImage(ImageCg, 150 + WG, 320 + SuuY, 240, 80)
            Ga.Dispose()
        End If
        If m_GameTime >= 164 + Suu200 And m_GameTime <= 200 + Suu200 Then
            Dim g As System.Drawing.Graphics
            Dim mtx As New System.Drawing.Drawing2D.Matrix()
            mtx.RotateAt(-10 * (m_GameTime - (164 + Suu200)), New Point(270 + WG, 360 + SuuY))
            g = System.Drawing.Graphics.FromImage(CanvasWork)
            g.Transform = mtx
            g.DrawImage(ImageCg, CSng(150 + WG + 3.3 * (m_GameTime - (164 + Suu200))), CSng(320 + 1.1 * (m_GameTime - (164 + Suu200)) + SuuY), CSng(240 - 6.6 * (m_GameTime - (164 + Suu200))), CSng(80 - 2.2 * (m_GameTime - (164 + Suu200))))
            g.Dispose()
            mtx.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Plays the title from m_GameTime -1200 to -1000, then jumps the clock to -200. The order
    ''' matters: black fill first, then Img00's phases, then Img02 last, so Img02 lies over Img00 on
    ''' every frame.
    ''' </summary>
    Private Sub DisplayTitle1_1(ByVal CanvasWork As Bitmap, ByVal Img00 As Image, ByVal Img02 As Image)
        Dim g As System.Drawing.Graphics

        ' Clears the full B1280 by B480 canvas for the whole title span, covering whatever earlier
        ' layers drew this tick.
        If m_GameTime >= -1200 And m_GameTime <= -1000 Then
            g = System.Drawing.Graphics.FromImage(CanvasWork)
            g.FillRectangle(Brushes.Black, 0, 0, B1280, B480)
            g.Dispose()
        End If

        ' k = m_GameTime + 1200 runs from 0 to 36. Img00 spins 10 degrees a tick about (640, 360)
        ' and grows 15 by 20 pixels a tick, centred there. At k = 36 it has turned a full 360
        ' degrees and is 540 by 720 with top-left (370, 0).
        If m_GameTime >= -1200 And m_GameTime <= -1164 Then
            Dim mtx As New System.Drawing.Drawing2D.Matrix()
            mtx.RotateAt(10 * (m_GameTime + 1200), New Point(640, 360))
            g = System.Drawing.Graphics.FromImage(CanvasWork)
            g.Transform = mtx
            g.DrawImage(Img00, CSng(640 - 7.5 * ((m_GameTime + 1200))), 360 - 10 * ((m_GameTime + 1200)), 15 * ((m_GameTime + 1200)), 20 * ((m_GameTime + 1200)))
            g.Dispose()
            mtx.Dispose()
        End If

        ' Rest phase: Img00 fills the playfield band unrotated.
        If m_GameTime >= -1163 And m_GameTime <= -1100 Then
            g = System.Drawing.Graphics.FromImage(CanvasWork)
            g.DrawImage(Img00, WG, 0, B270, B480)
            g.Dispose()

        End If
        ' k = m_GameTime + 1099 runs from 0 to 49. The image shrinks toward the band centre: its
        ' left and top edges move in by 5.4 and 7.2 a tick, while width and height lose twice that
        ' (10.8 and 14.4).
        If m_GameTime >= -1099 And m_GameTime <= -1050 Then
            Dim ga As Graphics
            ga = Graphics.FromImage(CanvasWork)
            ga.DrawImage(Img00, CSng(WG + 5.4 * ((m_GameTime + 1099))), CSng(7.2 * (m_GameTime + 1099)), CSng(B270 - 10.8 * ((m_GameTime + 1099))), CSng(B480 - 14.4 * (m_GameTime + 1099)))
            ga.Dispose()
        End If

        If m_GameTime >= -1200 And m_GameTime <= -1000 Then
            g = System.Drawing.Graphics.FromImage(CanvasWork)
            g.DrawImage(Img02, WG, 0, B270, B480)
            g.Dispose()

        End If

        ' Ends the title. Timer1_Tick's next increment carries on from -200, so -199 to 0 is the
        ' pre-game span in which X sets the boss flag, and at 200 GameLoop starts stage 1.
        If m_GameTime = -1000 Then
            m_GameTime = -200
        End If

    End Sub

    ''' <summary>
    ''' Copies the wallpaper's left strip (x from 0 to WG) and right strip (from WG + B270, also WG
    ''' wide) onto the same places of the canvas. The playfield band between them is left untouched.
    ''' Source and destination rectangles match, so the copy is pixel for pixel with no scaling.
    ''' </summary>
    Private Sub DisplayTitle00_Kabegami00(ByVal CanvasWork As Bitmap, ByVal Img00 As Image)
        Dim g As System.Drawing.Graphics
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        g.DrawImage(Img00, New Rectangle(New Point(0, 0), New Size(WG, B480)),
        New Rectangle(New Point(0, 0), New Size(WG, B480)), GraphicsUnit.Pixel)
        g.DrawImage(Img00, New Rectangle(New Point(WG + B270, 0), New Size(WG, B480)),
        New Rectangle(New Point(WG + B270, 0), New Size(WG, B480)), GraphicsUnit.Pixel)
        g.Dispose()
    End Sub
    ''' <summary>
    ''' Frames the playfield. With the wallpaper switch on (F12 sets it, F11 clears it), it copies
    ''' the wallpaper margins; otherwise it paints two 370-pixel black bars at x 0 and x 910.
    ''' Timer1_Tick calls it after every other drawing call, so anything that spilled outside the
    ''' band, such as the spinning title image, is covered.
    ''' </summary>
    Private Sub DisplayKabegami0_0(ByVal CanvasWork As Bitmap)
        Dim g As System.Drawing.Graphics
        If m_Kabegami00_On = 1 Then
            DisplayTitle00_Kabegami00(CanvasWork, PicKabegami00.Image)
        Else
            g = System.Drawing.Graphics.FromImage(CanvasWork)
            g.FillRectangle(Brushes.Black, 0, 0, 370, B480)
            g.Dispose()
            g = System.Drawing.Graphics.FromImage(CanvasWork)
            g.FillRectangle(Brushes.Black, 910, 0, 370, B480)
            g.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Keeps each of the three high scores at least as large as its current score. GameLoop calls
    ''' it every tick in every stage from 0 to 6, so a high score follows its score upward live.
    ''' </summary>
    Private Sub DisplayHiscore_p1_p2_p3()
        If m_Score_p1 > m_HiScore_p1 Then
            m_HiScore_p1 = m_Score_p1
        End If
        If m_Score_p2 > m_HiScore_p2 Then
            m_HiScore_p2 = m_Score_p2
        End If
        If m_Score_p3 > m_HiScore_p3 Then
            m_HiScore_p3 = m_Score_p3
        End If
    End Sub

    ''' <summary>
    ''' Advances the stages, once a tick after the drawing and the wave spawners. Each stage ends
    ''' when m_GameTime reaches its length: 5050 ticks for stages 1, 2, 4 and 5, 4750 for stage 3
    ''' and 5800 for stage 6. m_Back_No then moves on and m_GameTime is set to 1, so the next
    ''' Timer1_Tick runs InitData1_1 before counting up.
    ''' </summary>
    Private Sub GameLoop()
        If m_Version_No <> 1 Then
            Return
        End If
        ' The blocks are plain Ifs, so a stage change falls into the next block in the same tick.
        ' That is harmless because m_GameTime is then 1 (or 200 for the step into stage 1), below
        ' every end value. For example, stage 1 reaching 5050 becomes stage 2 at time 1, and stage
        ' 2's block only refreshes the high scores.
        If m_Back_No = 0 Then
            DisplayHiscore_p1_p2_p3()
            ' Leaving Back_No 0, m_GameTime stays 200, so the next tick's increment lands on 201.
            ' There Timer1_Tick clears the scores and Play_Sound_Bgm_1_1_1 starts stage 1's music.
            ' InitData1_1 already ran when the clock passed 1 during Back_No 0.
            If m_GameTime >= 200 Then
                m_Back_No = 1
                m_GameTime = 200
            End If
        End If
        If m_Back_No = 1 Then
            DisplayHiscore_p1_p2_p3()
            If m_GameTime >= 5050 Then
                m_Back_No += 1
                m_GameTime = 1
            End If
        End If
        If m_Back_No = 2 Then
            DisplayHiscore_p1_p2_p3()
            If m_GameTime >= 5050 Then
                m_Back_No += 1
                m_GameTime = 1
            End If
        End If
        If m_Back_No = 3 Then
            DisplayHiscore_p1_p2_p3()
            If m_GameTime >= 4750 Then
                m_Back_No += 1
                m_GameTime = 1
            End If
        End If
        If m_Back_No = 4 Then
            DisplayHiscore_p1_p2_p3()
            If m_GameTime >= 5050 Then
                m_Back_No += 1
                m_GameTime = 1
            End If
        End If
        If m_Back_No = 5 Then
            DisplayHiscore_p1_p2_p3()
            If m_GameTime >= 5050 Then
                m_Back_No += 1
                m_GameTime = 1
            End If
        End If
        If m_Back_No = 6 Then
            DisplayHiscore_p1_p2_p3()
            ' Stage 6 runs longest and loops back to the title rather than to stage 1. -1200 is
            ' where DisplayTitle1_1's sequence starts, and Back_No 0 is what Play_Sound_Bgm_1_1_1
            ' checks for the title track.
            If m_GameTime >= 5800 Then
                m_GameTime = -1200
                m_Back_No = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hands the canvas to the form as its background; the Me.Refresh at the end of Timer1_Tick
    ''' then repaints the window with it.
    ''' </summary>
    Private Sub DisplayUpDate(ByVal CanvasWork As Bitmap)
        Me.BackgroundImage = CanvasWork
    End Sub

    ''' <summary>
    ''' Starts each track once, on a single tick: the title track at -1198 and each stage's track at
    ''' 201, when play begins. The title track comes two ticks after a jump to -1200, because
    ''' Timer1_Tick increments before calling this. Audio.Stop first ends the previous looping
    ''' track, and BackgroundLoop repeats the new one until the next Stop. The paths are relative,
    ''' so they resolve against the process's current directory.
    ''' </summary>
    Private Sub Play_Sound_Bgm_1_1_1()
        If m_Back_No = 0 And m_GameTime = -1198 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm00.wav", AudioPlayMode.BackgroundLoop)
        End If
        If m_Back_No = 1 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm01.wav", AudioPlayMode.BackgroundLoop)
        End If
        If m_Back_No = 2 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm02.wav", AudioPlayMode.BackgroundLoop)
        End If
        If m_Back_No = 3 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm03.wav", AudioPlayMode.BackgroundLoop)
        End If
        If m_Back_No = 4 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm04.wav", AudioPlayMode.BackgroundLoop)
        End If
        If m_Back_No = 5 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm05.wav", AudioPlayMode.BackgroundLoop)
        End If
        If m_Back_No = 6 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm06.wav", AudioPlayMode.BackgroundLoop)
        End If
    End Sub

    ''' <summary>
    ''' Runs one frame in this order: reset at time 1, advance the clock, draw every layer back to
    ''' front onto CanvasWork and show it. It then moves, fires, spawns, advances the stage, moves
    ''' enemies and finally starts music. Because drawing comes before moving, each frame shows
    ''' positions from the end of the previous tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Time 1 is where GameLoop puts each new stage and where the rising pre-game clock passes,
        ' so objects are reset once per stage. The check runs before the increment, so the reset
        ' happens on the tick that moves the clock from 1 to 2.
        If m_GameTime = 1 Then
            InitData1_1()
        End If

        m_GameTime += 1

        ' Scores and counters are cleared only when stage 1 begins play, so they carry across
        ' stages 2 to 6 and a run's totals build up.
        If m_Back_No = 1 And m_GameTime = 201 Then
            m_Score_p1 = 0
            m_Score_p2 = 0
            m_Score_p3 = 0
            m_Gekituisuu = 0
            m_Itemusuu = 0
            m_CoinItemusuu = 0
            m_Totalsuu = 0
        End If

        ' Drawing follows painter's order, so each call draws over the ones before it. The
        ' background comes first, then the enemy calls, explosions, items, enemy parts, the ship's
        ' shots, the ship and its explosion. Text, banners and the HUD follow, then the selection
        ' and title screens, with the side frame last.
        Call DisplayBack0_0_0(CanvasWork)

        Call DisplayTeki_0_56_St1(CanvasWork)

        Call DisplayTeki_0_56_St2(CanvasWork)

        Call DisplayTeki_0_56_St3(CanvasWork)

        Call DisplayTeki_0_56_St4(CanvasWork)

        Call DisplayTeki_0_56_St5(CanvasWork)

        Call DisplayTeki_0_56_St6(CanvasWork)

        Call DisplayTeki1_1_Bakuhatuen1_1_0(CanvasWork)

        Call DrawItem1_1(CanvasWork)

        Call DrawTeki1_1_C_V1_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_C_V2_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_C_V2_Val1_0_0(CanvasWork)

        Call DrawTeki1_1_C_V2_Val2_0_0(CanvasWork)

        Call DrawTeki1_1_C_V3_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_C_V5_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_C_V7_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_CLR_V6_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_CLR_V10_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_GZ_V2_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_GZ_V2_Val1_0_0(CanvasWork)

        Call DrawTeki1_1_GZ_V2_Val2_0_0(CanvasWork)

        Call DrawTeki1_1_Arm_L_V1_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_Arm_R_V1_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_Arm_L_V3_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_Arm_R_V3_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_Arm_L_V5_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_Arm_R_V5_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_V36_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_V36_Val0_0_1(CanvasWork)

        Call DrawTeki1_1_Setuno_L_V1_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_Setuno_R_V1_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_Setuno_L_V3_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_Setuno_R_V3_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_Setuno_L_V6_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_Setuno_R_V6_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_Hou_R_V1_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_Hou_L_V1_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_Hou_C_V1_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_V18_108_En_C_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_V18_108_En_L_Val1_0_0(CanvasWork)

        Call DrawTeki1_1_V18_108_En_L_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_V18_108_En_R_Val1_0_0(CanvasWork)

        Call DrawTeki1_1_V18_108_En_R_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_GZ_B_V2_Val1_0_0(CanvasWork)

        Call DrawTeki1_1_GZ_B_V2_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_YW_V2_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_YW_V2_Val1_0_0(CanvasWork)

        Call DrawTeki1_1_BW_V2_Val3_0_0(CanvasWork)

        Call DrawTeki1_1_BW_V2_Val2_0_0(CanvasWork)

        Call DrawTeki1_1_BW_V2_Val1_0_0(CanvasWork)

        Call DrawTeki1_1_BW_V2_Val0_0_0(CanvasWork)

        Call Display_Jiki1_1_Stb1_1_Shot1_1(CanvasWork)

        Call DisplayJiki1_1Shot1_1(CanvasWork)

        Display_Jiki1_1(CanvasWork)

        DrawJiki1_1_Bakuhatuen1_1_0(CanvasWork)

        DisplayText_CdCg01(CanvasWork)

        Call DrawStaffRoll1_1_1(CanvasWork)

        Call DrawScoreRanking1_1_1(CanvasWork)

        Call Display_NextStage1_1_1(CanvasWork)

        Call Display_GameClear1_1_1(CanvasWork)

        Call Display_GameWarning1_1_1(CanvasWork)

        Call DisplayStageNo1_1_1(CanvasWork)

        Call Display_GameStart1_1_1(CanvasWork)

        Call DisplayGameOver1_1_1(CanvasWork)

        Call Display_Gage1_1_1(CanvasWork)

        Call DisplayJikiSuu1_1_1(CanvasWork)

        Call DisplayScore1_1_1(CanvasWork)

        Call DisplayJikiSelect1_1_1(CanvasWork)

        Call DisplayGameSelect1_1_1(CanvasWork, 200)

        Call DisplayTitle1_1(CanvasWork, Me.PicTitle00.Image, Me.PicTitle01.Image)

        Call DisplayKabegami0_0(CanvasWork)

        ' Must follow all drawing, so the bitmap shown this tick is complete.
        Call DisplayUpDate(CanvasWork)

        ' From here on the tick only updates state for the next frame.
        Call MoveBack0_0_0()

        Call MoveJiki1_1()

        Call SetJiki1_1Shot1_1()

        Call MoveJiki1_1Shot1_1()


        Call MoveJiki1_1_Stb1_1_Shot1_1()

        Call MoveJiki1_1_Bakuhatuen1_1_0()

        Call Put_GameNo01()

        Call Put_GameNo02()

        Call Put_GameNo03()

        Call Put_GameNo04()

        Call Put_GameNo05()

        Call Put_GameNo06()

        Call Put_Teki1_1_Tama_No1()

        Call Put_Teki1_1_Tama_No2()

        Call Put_Teki1_1_Tama_No3()

        Call Put_Teki1_1_Tama_No4()

        Call Put_Teki1_1_Tama_No5()

        ' GameLoop runs after the spawners, so on the tick a stage ends the spawners still see the
        ' old stage number and time. The next frame draws with the new stage.
        Call GameLoop()

        ' Moves every enemy slot from 0 to 56, one call per index, in ascending order.
        Call MoveTeki1_1(0)

        Call MoveTeki1_1(1)

        Call MoveTeki1_1(2)

        Call MoveTeki1_1(3)

        Call MoveTeki1_1(4)

        Call MoveTeki1_1(5)

        Call MoveTeki1_1(6)

        Call MoveTeki1_1(7)

        Call MoveTeki1_1(8)

        Call MoveTeki1_1(9)

        Call MoveTeki1_1(10)

        Call MoveTeki1_1(11)

        Call MoveTeki1_1(12)

        Call MoveTeki1_1(13)

        Call MoveTeki1_1(14)

        Call MoveTeki1_1(15)

        Call MoveTeki1_1(16)

        Call MoveTeki1_1(17)

        Call MoveTeki1_1(18)

        Call MoveTeki1_1(19)

        Call MoveTeki1_1(20)

        Call MoveTeki1_1(21)

        Call MoveTeki1_1(22)

        Call MoveTeki1_1(23)

        Call MoveTeki1_1(24)

        Call MoveTeki1_1(25)

        Call MoveTeki1_1(26)

        Call MoveTeki1_1(27)

        Call MoveTeki1_1(28)

        Call MoveTeki1_1(29)

        Call MoveTeki1_1(30)

        Call MoveTeki1_1(31)

        Call MoveTeki1_1(32)

        Call MoveTeki1_1(33)

        Call MoveTeki1_1(34)

        Call MoveTeki1_1(35)

        Call MoveTeki1_1(36)

        Call MoveTeki1_1(37)

        Call MoveTeki1_1(38)

        Call MoveTeki1_1(39)

        Call MoveTeki1_1(40)

        Call MoveTeki1_1(41)

        Call MoveTeki1_1(42)

        Call MoveTeki1_1(43)

        Call MoveTeki1_1(44)

        Call MoveTeki1_1(45)

        Call MoveTeki1_1(46)

        Call MoveTeki1_1(47)

        Call MoveTeki1_1(48)

        Call MoveTeki1_1(49)

        Call MoveTeki1_1(50)

        Call MoveTeki1_1(51)

        Call MoveTeki1_1(52)

        Call MoveTeki1_1(53)

        Call MoveTeki1_1(54)

        Call MoveTeki1_1(55)

        Call MoveTeki1_1(56)

        Call MoveTeki1_1_Bakuhatuen1_1_0()

        Call MoveItem1_1()

        Call Play_Sound_Bgm_1_1_1()

        ' Forces an immediate repaint, so the new BackgroundImage shows on this tick rather than
        ' at the next idle paint.
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' Resets the game for a new run: the enemies, their explosions and bullets, the items, the
    ''' ship's smoke and debris, the ship and its shots, and the background scroll. The stage, the
    ''' clock, the score and the ship count are left to the caller.
    ''' </summary>
    Private Sub InitData1_1()
        Call InitTeki1_1()
        Call InitTeki1_1_Bakuhatuen1_1_0()
        Call InitItem1_1()
        Call InitJiki1_1_Bakuhatuen1_1_0()
        Call InitJiki1_1_Stb1_1_Shot1_1()
        Call InitTeki1_1_C_V1_Val0_0_0()
        Call InitTeki1_1_C_V2_Val0_0_0()
        Call InitTeki1_1_C_V2_Val2_0_0()
        Call InitTeki1_1_C_V3_Val0_0_0()
        Call InitTeki1_1_C_V5_Val0_0_0()
        Call InitTeki1_1_CLR_V6_Val0_0_0()
        Call InitTeki1_1_CLR_V10_Val0_0_0()
        Call InitTeki1_1_C_V7_Val0_0_0()
        Call InitTeki1_1_GZ_V2_Val0_0_0()
        Call InitTeki1_1_GZ_V2_Val1_0_0()
        Call InitTeki1_1_GZ_V2_Val2_0_0()
        Call InitTeki1_1_GZ_B_V2_Val0_0_0()
        Call InitTeki1_1_GZ_B_V2_Val1_0_0()
        Call InitTeki1_1_V36_Val0_0_0()
        Call InitTeki1_1_V36_Val0_0_1()
        Call InitTeki1_1_Hou_C_V1_Val0_0_0()
        Call InitTeki1_1_Hou_L_V1_Val0_0_0()
        Call InitTeki1_1_Hou_R_V1_Val0_0_0()
        Call InitTeki1_1_Arm_L_V1_Val0_0_0()
        Call InitTeki1_1_Arm_R_V1_Val0_0_0()
        Call InitTeki1_1_Arm_L_V3_Val0_0_0()
        Call InitTeki1_1_Arm_R_V3_Val0_0_0()
        Call InitTeki1_1_Arm_L_V5_Val0_0_0()
        Call InitTeki1_1_Arm_R_V5_Val0_0_0()
        Call InitTeki1_1_Setuno_L_V1_Val0_0_0()
        Call InitTeki1_1_Setuno_R_V1_Val0_0_0()
        Call InitTeki1_1_Setuno_L_V3_Val0_0_0()
        Call InitTeki1_1_Setuno_R_V3_Val0_0_0()
        Call InitTeki1_1_Setuno_L_V6_Val0_0_0()
        Call InitTeki1_1_Setuno_R_V6_Val0_0_0()
        Call InitTeki1_1_V18_108_En_C_Val0_0_0()
        Call InitTeki1_1_V18_108_En_L_Val0_0_0()
        Call InitTeki1_1_V18_108_En_L_Val1_0_0()
        Call InitTeki1_1_V18_108_En_R_Val0_0_0()
        Call InitTeki1_1_V18_108_En_R_Val1_0_0()
        Call InitTeki1_1_YW_V2_Val0_0_0()
        Call InitTeki1_1_YW_V2_Val1_0_0()
        Call InitTeki1_1_BW_V2_Val0_0_0()
        Call InitTeki1_1_BW_V2_Val1_0_0()
        Call InitTeki1_1_BW_V2_Val2_0_0()
        Call InitTeki1_1_BW_V2_Val3_0_0()
        Call InitTeki1_1_C_V2_Val1_0_0()

        ' The ship starts centred near the bottom of the playfield, at rest and ready to fly.
        ch_Jiki1_1_Px = WG + (B270 - 50) / 2
        ch_Jiki1_1_Py = B480 - 160
        ' Zeroing speed and the lean counters stops a key held before the reset from carrying
        ' motion or tilt into the new stage.
        ch_Jiki1_1_Dx = 0
        ch_Jiki1_1_Dy = 0
        ch_Jiki1_1_Sx1_1 = 0
        ch_Jiki1_1_Sx1_2 = 0
        ch_Jiki1_1_Sy1_1 = 0
        ch_Jiki1_1_Sy1_2 = 0
        ch_Jiki1_1_Acnt = 0
        ch_Jiki1_1_BonBon = 0
        ch_Jiki1_1_BonBon_Cnt = 0
        ' Active 1 puts the ship back in play, which MoveJiki1_1, SetJiki1_1Shot1_1 and
        ' Display_Jiki1_1 all test. BonBon and BonBon_Cnt at 0 drop any pending hit and the
        ' post-hit grace.
        ch_Jiki1_1_Active = 1
        ch_GameOver_Scnt = 0

        Dim a As Integer, jo As Integer
        ' Parks every shot slot far off screen at -5550 and marks it free (Active 0), which is
        ' what SetJiki1_1Shot1_1 looks for. The inner loop clears the Stb table for each shot
        ' against every enemy index up to ch_Teki1_1_MAX.
        For a = 0 To ch_Jiki1_1_Shot1_1_MAX
            ch_Jiki1_1_Shot1_1_Px(a) = -5550
            ch_Jiki1_1_Shot1_1_Py(a) = -5550
            ch_Jiki1_1_Shot1_1_Drt(a) = 0
            ch_Jiki1_1_Shot1_1_Drt2(a) = 0
            ch_Jiki1_1_Shot1_1_Acnt(a) = 0
            ch_Jiki1_1_Shot1_1_Stf(a) = 0
            ch_Jiki1_1_Shot1_1_Active(a) = 0
            For jo = 0 To ch_Teki1_1_MAX
                ch_Jiki1_1_Shot1_1_Stb(a, jo) = 0
            Next jo
        Next a
        ' Empties the SHOT gauge that SetJiki1_1Shot1_1 fills.
        ch_Jiki1_1_Shot1_1_Py_St = 0

        ' Restarts the scroll at 3550, the same value MoveBack0_0_0 wraps to.
        ch_Back0_0_0_Py = 3550
    End Sub

    ''' <summary>
    ''' Clears the playfield band to black and, while m_Back_On is 1, draws the stage's picture over
    ''' it, stretched to the band's width and repeated down the band from the scroll position
    ''' ch_Back0_0_0_Py, so that the picture moves down the screen as Py falls.
    ''' </summary>
    Private Sub DisplayBack0_0_0(ByVal CanvasWork As Bitmap)
        Dim g As System.Drawing.Graphics
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' The band is blacked out even with the background off (Q turns it on, W off), so old
        ' frames never show through.
        g.FillRectangle(Brushes.Black, ch_Back0_0_0_Dx, ch_Back0_0_0_Dy, B270, B480)
        If m_Back_On <> 1 Then
            Return
        End If
        ' The title (0) and the Eiro stage (6) share PicBack0_0.
        Dim ImgBack As Image = PicBack0_0.Image
        If m_Back_No = 1 Then ImgBack = PicBack1_0.Image
        If m_Back_No = 2 Then ImgBack = PicBack2_0.Image
        If m_Back_No = 3 Then ImgBack = PicBack3_0.Image
        If m_Back_No = 4 Then ImgBack = PicBack4_0.Image
        If m_Back_No = 5 Then ImgBack = PicBack5_0.Image
        ' Tile height is the picture's height scaled by the same ratio that stretches its width to
        ' B270, kept at least 1 so the Mod below never divides by zero. For example, a 300 by 900
        ' picture in a 270-wide band gives 900 * 270 / 300 = 810.
        Dim H As Integer = Max(1, CInt(ImgBack.Height * B270 / ImgBack.Width))
        ' Starting offset: with H = 810 and Py = 3550, 3550 Mod 810 = 310. The first tile starts
        ' at -310 and tiles follow at 500, 1310 and so on until Y reaches B480, leaving no gap at
        ' the top or bottom.
        Dim Y As Integer = -(ch_Back0_0_0_Py Mod H)
        Do While Y < B480
            g.DrawImage(ImgBack, ch_Back0_0_0_Dx, ch_Back0_0_0_Dy + Y, B270, H)
            Y += H
        Loop
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Scrolls the background by 2 plus m_Back_Speed_Level a tick. When the scroll has run through
    ''' it starts over at 3550.
    ''' </summary>
    Private Sub MoveBack0_0_0()
        ' At speed level 0 the scroll falls 2 a tick, from 3550 to 0 in 1775 ticks; at level 3 it
        ' falls 5.
        ch_Back0_0_0_Py -= 2 + m_Back_Speed_Level
        ' Wrapping at 0 keeps Py between 1 and 3550 between ticks, so DisplayBack0_0_0's Mod
        ' always yields a non-negative remainder.
        If ch_Back0_0_0_Py <= 0 Then
            ch_Back0_0_0_Py = 3550
        End If
    End Sub

    ''' <summary>
    ''' Draws the ship in play (game time from 201, stages 1 to 6) unless it is exploding. The lean
    ''' counters tilt it toward the side it flies to, and the afterburner below it pulses with
    ''' BkfCnt1_1 and grows while the ship is steered.
    ''' </summary>
    Private Sub Display_Jiki1_1(ByVal CanvasWork As Bitmap)
        ' Active 2 (ship lost) hides the ship; its explosion is drawn by
        ' DrawJiki1_1_Bakuhatuen1_1_0.
        If m_GameTime < 201 Or m_Back_No < 1 Or m_Back_No > 6 Or ch_Jiki1_1_Active >= 2 Then
            Return
        End If
        ' Any m_Jiki_No other than 1 or 2, such as the 3 that Up or Down pick during the selection
        ' window, leaves both images Nothing, and no ship is drawn.
        Dim ImgJiki As Image = Nothing
        Dim ImgBkf As Image = Nothing
        If m_Jiki_No = 1 Then
            ImgJiki = PicJiki1.Image
            ImgBkf = PicJiki1_Bkf00.Image
        End If
        If m_Jiki_No = 2 Then
            ImgJiki = PicJiki2.Image
            ImgBkf = PicJiki2_Bkf00.Image
        End If
        If ImgJiki Is Nothing Then
            Return
        End If
        Dim mtx As New System.Drawing.Drawing2D.Matrix()
        ' Tilt in degrees about the centre of the 50 by 60 sprite. For example, with Sx1_1 capped
        ' at 22 and Sx1_2 at 0 the ship leans 11 degrees; with both at 0 it is upright. Both
        ' images share this transform, so the flame tilts with the ship.
        mtx.RotateAt((ch_Jiki1_1_Sx1_1 - ch_Jiki1_1_Sx1_2) / 2, New Point(ch_Jiki1_1_Px + 25, ch_Jiki1_1_Py + 30))
        Dim gr As Graphics = Graphics.FromImage(CanvasWork)
        gr.Transform = mtx
        If m_BackFire_On = 1 Then
            ' The flame is 30 pixels wide under the ship. Its length is 4 * BkfCnt1_1 plus half
            ' the steering stretch, so BkfCnt1_1's swing of 10 in MoveJiki1_1 pulses it by 40
            ' pixels, and Sy1_1 at 24 adds 12.
            gr.DrawImage(ImgBkf, ch_Jiki1_1_Px + 10, ch_Jiki1_1_Py + 55, 30,
                         4 * ch_Jiki1_1_BkfCnt1_1 + (ch_Jiki1_1_Sy1_1 + ch_Jiki1_1_Sy1_2) \ 2)
        End If
        gr.DrawImage(ImgJiki, ch_Jiki1_1_Px, ch_Jiki1_1_Py, 50, 60)
        gr.Dispose()
        mtx.Dispose()
    End Sub

    ''' <summary>
    ''' Moves the ship by its speed, keeps it inside the playfield, lets the lean counters fall back
    ''' and pulses the afterburner as MoveTeki1_1 does for the enemies. A hit (BonBon) taken in play
    ''' without invincibility costs a ship and runs the life gauge (BonBon_Cnt) from 1 to 100, during
    ''' which further hits cost nothing; the last ship's loss sets Active to 2, so the smoke and the
    ''' mission-failed banner play until DisplayGameOver1_1_1 brings the ship back.
    ''' </summary>
    Private Sub MoveJiki1_1()
        ' Speed applies only while flying, but the clamp below runs every tick. It keeps the 50 by
        ' 60 sprite inside the band: x from WG to WG + B270 - 50, y from 0 to B480 - 60.
        If m_GameTime >= 201 And ch_Jiki1_1_Active = 1 Then
            ch_Jiki1_1_Px += ch_Jiki1_1_Dx
            ch_Jiki1_1_Py += ch_Jiki1_1_Dy
        End If
        ch_Jiki1_1_Px = Min(Max(ch_Jiki1_1_Px, WG), WG + B270 - 50)
        ch_Jiki1_1_Py = Min(Max(ch_Jiki1_1_Py, 0), B480 - 60)

        ' The lean and stretch counters decay by 1 a tick toward 0, so the ship rights itself and
        ' the flame shortens once steering stops.
        If ch_Jiki1_1_Sx1_1 > 0 Then ch_Jiki1_1_Sx1_1 -= 1
        If ch_Jiki1_1_Sx1_2 > 0 Then ch_Jiki1_1_Sx1_2 -= 1
        If ch_Jiki1_1_Sy1_1 > 0 Then ch_Jiki1_1_Sy1_1 -= 1
        If ch_Jiki1_1_Sy1_2 > 0 Then ch_Jiki1_1_Sy1_2 -= 1

        ' Afterburner pulse: BkfCt1_1 counts 1 to 20 and wraps to 0. BkfCnt1_1 rises on counts 1
        ' to 10 and falls on 11 to 20, a 20-tick swing of 10 up and 10 down.
        If ch_Jiki1_1_BkfCt1_1 >= 0 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
            ch_Jiki1_1_BkfCt1_1 += 1
        End If
        If ch_Jiki1_1_BkfCt1_1 >= 1 And ch_Jiki1_1_BkfCt1_1 <= 10 Then
            ch_Jiki1_1_BkfCnt1_1 += 1
        End If
        If ch_Jiki1_1_BkfCt1_1 >= 11 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
            ch_Jiki1_1_BkfCnt1_1 -= 1
        End If
        If ch_Jiki1_1_BkfCt1_1 >= 20 Then
            ch_Jiki1_1_BkfCt1_1 = 0
        End If

        If m_GameTime >= 201 And ch_Jiki1_1_BonBon = 1 And ch_Jiki1_1_BonBon_Cnt = 0 And ch_Jiki1_1_Active = 1 And m_Muteki_Mode = 0 Then
            m_Jiki_Suu -= 1
            ch_Jiki1_1_BonBon_Cnt = 1
            If m_Jiki_Suu <= 0 Then
                m_Jiki_Suu = 0
                ch_Jiki1_1_Active = 2
            End If
        End If
        ' The hit flag is dropped every tick whether it counted or not, so hits during the grace
        ' or under invincibility are lost, not queued.
        ch_Jiki1_1_BonBon = 0
        ' Grace timer: counts 2 to 101 and then returns to 0, ending 100 ticks after the hit.
        If ch_Jiki1_1_BonBon_Cnt >= 1 Then
            ch_Jiki1_1_BonBon_Cnt += 1
            If ch_Jiki1_1_BonBon_Cnt > 100 Then
                ch_Jiki1_1_BonBon_Cnt = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' While a shot key is held and the ship flies, fires a volley every second tick: one shot in a
    ''' free slot of each 20-slot band that the shot number uses (shot 1 the bands from 0 to 59,
    ''' shot 2 to 99, shot 3 to 139, shots 4 to 7 all nine), at the ship's nose. Each volley raises
    ''' the SHOT gauge up to 59, and it falls back by one a tick while nothing fires.
    ''' </summary>
    Private Sub SetJiki1_1Shot1_1()
        If ch_Jiki1_1_Shot1_1_Py_Ft = 1 And m_GameTime >= 201 And ch_Jiki1_1_Active = 1 Then
            ch_Jiki1_1_Acnt += 1
            ' Acnt alternates between 1 and 0, so a held fire request shoots on every second tick
            ' only.
            If ch_Jiki1_1_Acnt >= 2 Then
                ch_Jiki1_1_Acnt = 0
                ' Slot indexes reach 20 * 9 - 1 = 179, so the shot arrays must hold at least 180
                ' slots.
                Dim Bands As Integer = 9
                If ch_Jiki1_1_Shot1_1_No = 1 Then Bands = 3
                If ch_Jiki1_1_Shot1_1_No = 2 Then Bands = 5
                If ch_Jiki1_1_Shot1_1_No = 3 Then Bands = 7
                Dim b As Integer, a As Integer
                For b = 0 To Bands - 1
                    ' Exit For leaves only this inner loop, so each band gets at most one new shot
                    ' per volley, and a full band is skipped. For example, shot 2 uses bands 0 to
                    ' 4 and fires up to five shots from the same point at the nose (Px + 25, Py).
                    For a = 20 * b To 20 * b + 19
                        If ch_Jiki1_1_Shot1_1_Active(a) = 0 Then
                            ch_Jiki1_1_Shot1_1_Px(a) = ch_Jiki1_1_Px + 25
                            ch_Jiki1_1_Shot1_1_Py(a) = ch_Jiki1_1_Py
                            ch_Jiki1_1_Shot1_1_Dx(a) = 30
                            ch_Jiki1_1_Shot1_1_Dy(a) = 30
                            ch_Jiki1_1_Shot1_1_Dr(a) = 3 * m_PAI / 2
                            ch_Jiki1_1_Shot1_1_Drt(a) = 0
                            ch_Jiki1_1_Shot1_1_Drt2(a) = 0
                            ch_Jiki1_1_Shot1_1_Acnt(a) = 0
                            ' Stf = 1 shows the muzzle flash for one frame (DisplayJiki1_1Shot1_1).
                            ch_Jiki1_1_Shot1_1_Stf(a) = 1
                            ch_Jiki1_1_Shot1_1_Active(a) = 1
                            Exit For
                        End If
                    Next a
                Next b
                ' The gauge rises 1 per volley up to 59. The ElseIf lowers it only when the fire
                ' request is off or the ship is not flying in play; on the in-between ticks of
                ' held fire it holds.
                If ch_Jiki1_1_Shot1_1_Py_St < 59 Then
                    ch_Jiki1_1_Shot1_1_Py_St += 1
                End If
            End If
        ElseIf ch_Jiki1_1_Shot1_1_Py_St > 0 Then
            ch_Jiki1_1_Shot1_1_Py_St -= 1
        End If
    End Sub

    ''' <summary>
    ''' Key presses only set speeds, selections and flags; Timer1_Tick reads them on its next tick.
    ''' A held key's repeats redo the same assignment and keep feeding the lean counters up to their
    ''' caps.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' Speed is 8 plus the item bonus plus the speed level, so item 2 and level 1 give 11
            ' pixels a tick. When igs1_1 is 200 the axes swap: Up and Down steer along x (Up
            ' toward negative x) with lean, and Left and Right steer along y.
            Case Keys.Up

                If m_GameTime >= 201 Then
                    If igs1_1 = 200 Then
                        ch_Jiki1_1_Dx = -(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                        If ch_Jiki1_1_Sx1_2 >= 0 And ch_Jiki1_1_Sx1_2 <= 20 Then
                            ch_Jiki1_1_Sx1_2 += 2
                        End If
                        If ch_Jiki1_1_Sy1_2 >= 0 And ch_Jiki1_1_Sy1_2 <= 20 Then
                            ch_Jiki1_1_Sy1_2 += 4
                        End If
                    Else
                        ch_Jiki1_1_Dy = -(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                    End If
                End If
                ' From 101 to 200, before play begins, the arrow keys choose the ship: Left picks
                ' 1, Right 2, and Up or Down 3.
                If m_GameTime >= 101 And m_GameTime <= 200 Then
                    m_Jiki_No = 3
                End If


            Case Keys.Down

                If m_GameTime >= 201 Then
                    If igs1_1 = 200 Then
                        ch_Jiki1_1_Dx = 8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level
                        If ch_Jiki1_1_Sx1_1 >= 0 And ch_Jiki1_1_Sx1_1 <= 20 Then
                            ch_Jiki1_1_Sx1_1 += 2
                        End If
                        If ch_Jiki1_1_Sy1_1 >= 0 And ch_Jiki1_1_Sy1_1 <= 20 Then
                            ch_Jiki1_1_Sy1_1 += 4
                        End If
                    Else
                        ch_Jiki1_1_Dy = 8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level
                    End If

                End If
                If m_GameTime >= 101 And m_GameTime <= 200 Then
                    m_Jiki_No = 3
                End If


            Case Keys.Left

                If m_GameTime >= 201 Then
                    If igs1_1 = 200 Then
                        ch_Jiki1_1_Dy = 8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level
                    Else
                        ch_Jiki1_1_Dx = -(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                        If ch_Jiki1_1_Sx1_2 >= 0 And ch_Jiki1_1_Sx1_2 <= 20 Then
                            ch_Jiki1_1_Sx1_2 += 2
                        End If
                        If ch_Jiki1_1_Sy1_2 >= 0 And ch_Jiki1_1_Sy1_2 <= 20 Then
                            ch_Jiki1_1_Sy1_2 += 4
                        End If
                    End If
                End If

                If m_GameTime >= 101 And m_GameTime <= 200 Then
                    m_Jiki_No = 1
                End If
            Case Keys.Right

                If m_GameTime >= 201 Then
                    If igs1_1 = 200 Then
                        ch_Jiki1_1_Dy = -(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                    Else
                        ch_Jiki1_1_Dx = 8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level
                        If ch_Jiki1_1_Sx1_1 >= 0 And ch_Jiki1_1_Sx1_1 <= 20 Then
                            ch_Jiki1_1_Sx1_1 += 2
                        End If
                        If ch_Jiki1_1_Sy1_1 >= 0 And ch_Jiki1_1_Sy1_1 <= 20 Then
                            ch_Jiki1_1_Sy1_1 += 4
                        End If
                    End If

                End If

                If m_GameTime >= 101 And m_GameTime <= 200 Then
                    m_Jiki_No = 2
                End If
            ' Each fire key sets the fire request and a shot number. SetJiki1_1Shot1_1 turns
            ' numbers 1, 2 and 3 into 3, 5 and 7 bands, and 4 to 7 into all 9.
            Case Keys.Space

                ch_Jiki1_1_Shot1_1_Py_Ft = 1

                ch_Jiki1_1_Shot1_1_No = 1
            Case Keys.V

                ch_Jiki1_1_Shot1_1_Py_Ft = 1

                ch_Jiki1_1_Shot1_1_No = 2
            Case Keys.B

                ch_Jiki1_1_Shot1_1_Py_Ft = 1

                ch_Jiki1_1_Shot1_1_No = 3
            Case Keys.N

                ch_Jiki1_1_Shot1_1_Py_Ft = 1

                ch_Jiki1_1_Shot1_1_No = 4
            Case Keys.M

                ch_Jiki1_1_Shot1_1_Py_Ft = 1

                ch_Jiki1_1_Shot1_1_No = 5
            Case Keys.D

                ch_Jiki1_1_Shot1_1_Py_Ft = 1

                ch_Jiki1_1_Shot1_1_No = 6
            Case Keys.F

                ch_Jiki1_1_Shot1_1_Py_Ft = 1

                ch_Jiki1_1_Shot1_1_No = 7
            Case Keys.Z

                If m_GameTime >= -200 And m_GameTime <= 0 Then
                    If m_Boss_Game_On = 0 Then
                        m_Boss_Game_On = 0
                    End If

                    If m_Boss_Game_On = 1 Then
                        m_Boss_Game_On = 1
                    End If
                End If

                m_Jiki_No = 1
            ' X sets the boss flag only in the pre-game span from -200 to 0, but picks ship 2 at
            ' any time, as Z picks ship 1; O and P set the flag at any time.
            Case Keys.X
                If m_GameTime >= -200 And m_GameTime <= 0 Then
                    m_Boss_Game_On = 1
                End If
                m_Jiki_No = 2
            Case Keys.Q
                m_Back_On = 1
            Case Keys.W
                m_Back_On = 0
            ' S pauses by stopping Timer1 and A resumes. While it is stopped no tick runs, so the
            ' clock, movement and drawing freeze, but keys still change state.
            Case Keys.S
                If Me.Timer1.Enabled = True Then
                    Me.Timer1.Enabled = False
                End If
            Case Keys.A
                If Me.Timer1.Enabled = False Then
                    Me.Timer1.Enabled = True
                End If
            Case Keys.E
                m_Lock_On = 0
            Case Keys.R
                m_Lock_On = 0
            Case Keys.T
                m_Laser_On = 0
            Case Keys.Y
                m_Laser_On = 0

            Case Keys.U
                m_Muteki_Mode = 0
            Case Keys.I
                m_Muteki_Mode = 1

            Case Keys.O
                m_Boss_Game_On = 0
            Case Keys.P
                m_Boss_Game_On = 1

            Case Keys.F1
                m_Gage_On = 0
            Case Keys.F2
                m_Gage_On = 1

            ' F3 and F4 move the gauge to y 0 or y 450.
            Case Keys.F3
                m_Gage_Y = 0
            Case Keys.F4
                m_Gage_Y = 450

            Case Keys.F9
                Me.FormBorderStyle = FormBorderStyle.Sizable
            Case Keys.F10
                Me.FormBorderStyle = FormBorderStyle.None

            ' F11 and F12 choose black bars or the wallpaper for the side margins drawn by
            ' DisplayKabegami0_0.
            Case Keys.F11
                m_Kabegami00_On = 0
            Case Keys.F12
                m_Kabegami00_On = 1


            ' Restart: resets the objects, then returns to the title at -1200. The scores are kept
            ' until stage 1 begins play at 201.
            Case Keys.Enter
                Call InitData1_1()
                m_Back_No = 0

                m_GameTime = -1200
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

End Class
