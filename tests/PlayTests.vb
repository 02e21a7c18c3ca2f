''' <summary>Jobs 2 to 5: the background, flying, firing and being hit, through the game's tick.</summary>
Public Class PlayTests
    <Fact>
    Public Sub BackgroundScrollsAndQAndWSwitchIt()
        ' A tall game time and a 20x40 all-red tile make the background the only red that can
        ' reach the sampled point.
        Using f = NewPlay(1, 3000)
            Dim red As New Bitmap(20, 40)
            Graphics.FromImage(red).Clear(Color.Red)
            DirectCast(Member(f, "PicBack1_0"), PictureBox).Image = red
            Dim py = f.ch_Back0_0_0_Py
            Tick(f)
            ' The background's Py falls with each tick.
            Assert.True(f.ch_Back0_0_0_Py < py)
            Assert.Equal(Color.Red.ToArgb(), f.CanvasWork.GetPixel(f.WG + 270, 400).ToArgb())
            Press(f, Keys.W)
            Tick(f)
            ' W hides the background, so the sampled pixel is black. Q then brings the red back.
            Assert.Equal(Color.Black.ToArgb(), f.CanvasWork.GetPixel(f.WG + 270, 400).ToArgb())
            Press(f, Keys.Q)
            Tick(f)
            Assert.Equal(Color.Red.ToArgb(), f.CanvasWork.GetPixel(f.WG + 270, 400).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub ArrowFliesTheShipReleaseStopsItAndTheEdgeHoldsIt()
        Using f = NewPlay()
            Dim px = Member(f, "ch_Jiki1_1_Px")
            Press(f, Keys.Left)
            Tick(f, 3)
            ' Three ticks with Left held move the ship 24 pixels, which is 8 per tick. px is an
            ' Object from Member, so the subtraction is late bound.
            Assert.Equal(px - 24, Member(f, "ch_Jiki1_1_Px"))
            Release(f, Keys.Left)
            Tick(f, 2)
            Assert.Equal(px - 24, Member(f, "ch_Jiki1_1_Px"))
            Press(f, Keys.Up)
            Press(f, Keys.Left)
            ' A hundred ticks is enough to reach the corner, which holds the ship at x = WG and y
            ' = 0.
            Tick(f, 100)
            Assert.Equal(f.WG, Member(f, "ch_Jiki1_1_Px"))
            Assert.Equal(0, Member(f, "ch_Jiki1_1_Py"))
        End Using
    End Sub

    <Fact>
    Public Sub AHitCostsAShipAndRunsTheGaugeOnce()
        Using f = NewPlay()
            SetMember(f, "ch_Jiki1_1_BonBon", 1)
            Tick(f)
            Assert.Equal(4, f.m_Jiki_Suu)
            Dim cnt As Integer = Member(f, "ch_Jiki1_1_BonBon_Cnt")
            ' The first hit takes the ship count from 5 to 4 and starts the gauge counter
            ' somewhere in 1 to 100.
            Assert.InRange(cnt, 1, 100)
            SetMember(f, "ch_Jiki1_1_BonBon", 1)
            ' A second hit while the counter runs must not cost a ship. The counter is back at 0
            ' after 100 ticks.
            Tick(f, 100)
            Assert.Equal(4, f.m_Jiki_Suu)
            Assert.Equal(0, Member(f, "ch_Jiki1_1_BonBon_Cnt"))
        End Using
    End Sub

    <Fact>
    Public Sub LosingTheLastShipPlaysTheBannerThenRestoresFiveShips()
        Using f = NewPlay()
            f.m_Jiki_Suu = 1
            SetMember(f, "ch_Jiki1_1_BonBon", 1)
            Tick(f)
            ' Losing the last ship sets the active state to 2. Some explosion slot is active by
            ' tick 21, and by tick 191 the state is 1 again with five ships.
            Assert.Equal(2, Member(f, "ch_Jiki1_1_Active"))
            Assert.Equal(0, f.m_Jiki_Suu)
            Tick(f, 20)
            Assert.Contains(1, f.ch_Jiki1_1_Bakuhatuen1_1_0_active)
            Tick(f, 170)
            Assert.Equal(1, Member(f, "ch_Jiki1_1_Active"))
            Assert.Equal(5, f.m_Jiki_Suu)
            Assert.Equal(0, Member(f, "ch_Jiki1_1_BonBon_Cnt"))
        End Using
    End Sub

    <Fact>
    Public Sub InvincibilityKeysDecideWhetherAHitCosts()
        Using f = NewPlay()
            Press(f, Keys.I)
            SetMember(f, "ch_Jiki1_1_BonBon", 1)
            Tick(f)
            Assert.Equal(5, f.m_Jiki_Suu)
            Press(f, Keys.U)
            SetMember(f, "ch_Jiki1_1_BonBon", 1)
            Tick(f)
            Assert.Equal(4, f.m_Jiki_Suu)
        End Using
    End Sub

    <Fact>
    Public Sub HoldingSpaceFiresUpFromTheShipAndReleaseStops()
        Using f = NewPlay()
            Dim px As Integer = Member(f, "ch_Jiki1_1_Px"), py As Integer = Member(f, "ch_Jiki1_1_Py")
            Press(f, Keys.Space)
            Tick(f, 2)
            Assert.Equal(1, f.ch_Jiki1_1_Shot1_1_Active(0))
            ' The precision of 0 compares the Double position rounded to whole pixels: 25 right of
            ' and 30 above the ship.
            Assert.Equal(px + 25, f.ch_Jiki1_1_Shot1_1_Px(0), 0)
            Assert.Equal(py - 30, f.ch_Jiki1_1_Shot1_1_Py(0), 0)
            Tick(f, 4)
            Assert.True(f.ch_Jiki1_1_Shot1_1_Py(0) < py - 100)
            ' Py_St is 3 while Space is held and drops to 0 on release. No new shots appear in the
            ' four ticks after release.
            Assert.Equal(3, Member(f, "ch_Jiki1_1_Shot1_1_Py_St"))
            Release(f, Keys.Space)
            Dim fired = ActiveShots(f, 0, 179)
            Tick(f, 4)
            Assert.Equal(fired, ActiveShots(f, 0, 179))
            Assert.Equal(0, Member(f, "ch_Jiki1_1_Shot1_1_Py_St"))
        End Using
    End Sub

    <Fact>
    Public Sub ShotNumbersFillTheirOwnBands()
        Using f = NewPlay()
            Press(f, Keys.Space)
            Tick(f, 2)
            ' Shot type 1 fills only slots below 60, three slots in two ticks.
            Assert.Equal(3, ActiveShots(f, 0, 179))
            Assert.Equal(0, ActiveShots(f, 60, 179))
            Press(f, Keys.N)
            Tick(f, 2)
            ' After N, one shot is expected in the band from 160 to 179, and nine more slots in
            ' all beyond the first three.
            Assert.Equal(1, ActiveShots(f, 160, 179))
            Assert.Equal(9, ActiveShots(f, 0, 179) - 3)
        End Using
    End Sub

    <Fact>
    Public Sub AShotThatReachesAnEnemySetsItsBonBonAndScores()
        Using f = NewPlay()
            Dim px As Integer = Member(f, "ch_Jiki1_1_Px")
            ' An enemy is placed 10 pixels right of the ship at y 300. The loop waits up to 12
            ' ticks for its BonBon and then 30 more for the score.
            Run(f, "PutTeki1_1p", 0, px + 10, 300, 0, 0)
            Press(f, Keys.Space)
            For i = 1 To 12
                Tick(f)
                If f.ch_Teki1_1_BonBon(0) <> 0 Then Exit For
            Next
            Assert.NotEqual(0, f.ch_Teki1_1_BonBon(0))
            Tick(f, 30)
            Assert.True(f.m_Score_p1 > 0)
        End Using
    End Sub

    ''' <summary>
    ''' A solid red sprite of a given size makes any pixel drawn from it easy to recognise.
    ''' </summary>
    Shared Function Red(w As Integer, h As Integer) As Bitmap
        Dim b As New Bitmap(w, h)
        Graphics.FromImage(b).Clear(Color.Red)
        Return b
    End Function

    <Fact>
    Public Sub EverySmokeSlotOfTheShipsExplosionIsDrawn()
        Using f = NewPlay()
            DirectCast(Member(f, "PicZbak5bb"), PictureBox).Image = Red(480, 80)
            For ctrl = 0 To 128
                Graphics.FromImage(f.CanvasWork).Clear(Color.Black)
                ' The canvas and all 129 slots are cleared each pass, so only the one slot under
                ' test can paint (400, 300) red.
                Array.Clear(f.ch_Jiki1_1_Bakuhatuen1_1_0_active, 0, 129)
                f.ch_Jiki1_1_Bakuhatuen1_1_0_active(ctrl) = 1
                f.ch_Jiki1_1_Bakuhatuen1_1_0_x(ctrl) = 400
                f.ch_Jiki1_1_Bakuhatuen1_1_0_y(ctrl) = 300
                Run(f, "DrawJiki1_1_Bakuhatuen1_1_0", f.CanvasWork)
                Assert.True(f.CanvasWork.GetPixel(400, 300).ToArgb() = Color.Red.ToArgb(), $"slot {ctrl}")
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Stage4RobotsTurnTheirRightLegAboutItsOwnTop()
        Using f = NewPlay(4)
            DirectCast(Member(f, "PicSt4_Szak7_Robo0_12"), PictureBox).Image = Red(20, 78)
            Graphics.FromImage(f.CanvasWork).Clear(Color.Black)
            ' Slot 36 is set up by hand on a black canvas with a red leg image, so the drawing
            ' routine alone decides where the red lands.
            f.ch_Teki1_1_Active(36) = 1
            f.ch_Teki1_1_Px(36) = 400
            f.ch_Teki1_1_Py(36) = 30
            f.ch_Teki1_1_Rt1_2(36) = 20
            f.ch_Teki1_1_Rt1_10(36) = 60
            Run(f, "DisplayTeki_0_56_St4", f.CanvasWork)
            ' Turned a quarter about (Px + 45, Py + 35), the leg lies from Px - 33 to Px + 45.
            Assert.Equal(Color.Red.ToArgb(), f.CanvasWork.GetPixel(425, 65).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub Stage5BossBulletsUseTheStage5Sprite()
        Using f = NewPlay(5)
            DirectCast(Member(f, "PicBoss05_Val06"), PictureBox).Image = Red(22, 44)
            For Each side In {"L", "R"}
                Graphics.FromImage(f.CanvasWork).Clear(Color.Black)
                ' Member returns Object, so each array is indexed late bound. Row 56, slot 0 is
                ' drawn at (400, 300) with dr = π/2 for each side.
                Member(f, $"ch_Teki1_1_V18_108_En_{side}_Val0_0_0_active")(56, 0) = 1
                Member(f, $"ch_Teki1_1_V18_108_En_{side}_Val0_0_0_x")(56, 0) = 400
                Member(f, $"ch_Teki1_1_V18_108_En_{side}_Val0_0_0_y")(56, 0) = 300
                Member(f, $"ch_Teki1_1_V18_108_En_{side}_Val0_0_0_dr")(56, 0) = Math.PI / 2
                Run(f, $"DrawTeki1_1_V18_108_En_{side}_Val0_0_0", f.CanvasWork)
                Assert.True(f.CanvasWork.GetPixel(400, 300).ToArgb() = Color.Red.ToArgb(), side)
            Next
        End Using
    End Sub
End Class
