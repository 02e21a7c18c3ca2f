''' <summary>Jobs 6 to 13: the mouse, the keys and the right-click menu, through the form's handlers.</summary>
Public Class ControlTests
    ''' <summary>
    ''' Calls the private Form1_MouseMove handler by reflection instead of raising a real event. It
    ''' passes no buttons and the client point (x, y), so only the handler's own logic runs, with no
    ''' window message.
    ''' </summary>
    Private Shared Sub MoveMouse(f As Form1, x As Integer, y As Integer)
        Run(f, "Form1_MouseMove", f, New MouseEventArgs(MouseButtons.None, 0, x, y, 0))
    End Sub

    ''' <summary>
    ''' Calls Form1_Click with EventArgs.Empty, so the handler gets no position. It acts only on the
    ''' form's current state, such as m_GameTime and the last mouse move.
    ''' </summary>
    Private Shared Sub ClickForm(f As Form1)
        Run(f, "Form1_Click", f, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' One form is driven through a sequence, so each assertion depends on the state left by the
    ''' steps before it.
    ''' </summary>
    <Fact>
    Public Sub MouseSteersClicksFireAndPickAndTheMouseMenuSwitchesIt()
        Using f = NewPlay(1, 300)
            MoveMouse(f, 600, 400)
            Tick(f)
            ' The expected x is the mouse x minus 15, shifted by half the width the form falls
            ' short of 1280. With Width 1280 it is 585. With Width 1281 the shift is -0.5, so CInt
            ' rounds 584.5 to the even 584.
            Assert.Equal(CInt(600 - 15 + (1280 - f.Width) / 2), Member(f, "ch_Jiki1_1_Px"))
            ClickForm(f)
            Assert.Equal(1, Member(f, "ch_Jiki1_1_Shot1_1_Py_Ft"))
            Tick(f, 2)
            Assert.True(ActiveShots(f, 0, 179) > 0)
            ' At game time 300, a second click is expected to leave the shot number at 2.
            ClickForm(f)
            Assert.Equal(2, f.ch_Jiki1_1_Shot1_1_No)
            ' With the clock negative, each click flips m_Boss_Game_On, first to 1 and then back
            ' to 0.
            f.m_GameTime = -100
            ClickForm(f)
            Assert.Equal(1, f.m_Boss_Game_On)
            ClickForm(f)
            Assert.Equal(0, f.m_Boss_Game_On)
            ' At time 100 the clicks pick the ship instead, and two clicks end on ship 2.
            f.m_GameTime = 100
            ClickForm(f)
            ClickForm(f)
            Assert.Equal(2, f.m_Jiki_No)
            Choose(f, "MousePlayOff")
            Assert.Equal(0, f.m_Mouse_On)
            ' With mouse play off, a move and a click must change nothing. Px still equals the
            ' value from the first move to (600, 400).
            f.m_GameTime = 300
            MoveMouse(f, 700, 300)
            ClickForm(f)
            Assert.Equal(CInt(600 - 15 + (1280 - f.Width) / 2), Member(f, "ch_Jiki1_1_Px"))
            Assert.Equal(2, f.ch_Jiki1_1_Shot1_1_No)
            Choose(f, "MousePlayOn")
            Assert.Equal(1, f.m_Mouse_On)
            ' Turning mouse play on must untick the Off item, so only one of the pair stays
            ' checked.
            Assert.False(Item(f, "MousePlayOff").Checked)
        End Using
    End Sub

    ''' <summary>
    ''' Each key's effect depends on m_GameTime, so the clock is set before each group of presses.
    ''' </summary>
    <Fact>
    Public Sub ChoosingKeysPickShipAndBossGame()
        Using f = NewGame()
            f.m_GameTime = -100
            Press(f, Keys.X)
            Assert.Equal(2, f.m_Jiki_No)
            Assert.Equal(1, f.m_Boss_Game_On)
            Press(f, Keys.O)
            Assert.Equal(0, f.m_Boss_Game_On)
            Press(f, Keys.P)
            Assert.Equal(1, f.m_Boss_Game_On)
            ' At time 1000, X must not turn the boss game back on after O turned it off. It is
            ' expected to leave m_Boss_Game_On at 0.
            f.m_GameTime = 1000
            Press(f, Keys.O)
            Press(f, Keys.X)
            Assert.Equal(0, f.m_Boss_Game_On)
            Press(f, Keys.Z)
            Assert.Equal(1, f.m_Jiki_No)
            ' At time 150, the arrows switch ships, and Dx stays 0, so the ship does not move.
            f.m_GameTime = 150
            Press(f, Keys.Right)
            Assert.Equal(2, f.m_Jiki_No)
            Press(f, Keys.Left)
            Assert.Equal(1, f.m_Jiki_No)
            Assert.Equal(0, Member(f, "ch_Jiki1_1_Dx"))
        End Using
    End Sub

    <Fact>
    Public Sub DisplayKeysSetTheirSwitches()
        Using f = NewGame()
            ' Each row holds a key, a field name and the value expected after the press. Rows run
            ' in order, so each second key undoes the first, for example W sets m_Back_On to 0 and
            ' Q sets it back to 1.
            Dim cases = New Object()() {
                New Object() {Keys.W, "m_Back_On", 0}, New Object() {Keys.Q, "m_Back_On", 1},
                New Object() {Keys.F2, "m_Gage_On", 1}, New Object() {Keys.F1, "m_Gage_On", 0},
                New Object() {Keys.F4, "m_Gage_Y", 450}, New Object() {Keys.F3, "m_Gage_Y", 0},
                New Object() {Keys.F11, "m_Kabegami00_On", 0}, New Object() {Keys.F12, "m_Kabegami00_On", 1}}
            For Each c In cases
                Press(f, c(0))
                ' Both sides are boxed Integers, so Assert.Equal compares their values.
                Assert.Equal(c(2), Member(f, c(1)))
            Next
            For Each k In {Keys.E, Keys.R}
                ' The flag is set to 1 before each key, so each of E and R must clear it on its
                ' own.
                f.m_Lock_On = 1
                Press(f, k)
                Assert.Equal(0, f.m_Lock_On)
            Next
            For Each k In {Keys.T, Keys.Y}
                f.m_Laser_On = 1
                Press(f, k)
                Assert.Equal(0, f.m_Laser_On)
            Next
            Press(f, Keys.F10)
            Assert.Equal(FormBorderStyle.None, f.FormBorderStyle)
            Press(f, Keys.F9)
            Assert.Equal(FormBorderStyle.Sizable, f.FormBorderStyle)
        End Using
    End Sub

    <Fact>
    Public Sub PauseResumeRestartAndEscape()
        ' No Using block here, because Escape disposes the form itself.
        Dim f = NewPlay(2, 900)
        Timer1(f).Enabled = True
        Press(f, Keys.S)
        Assert.False(Timer1(f).Enabled)
        Press(f, Keys.A)
        Assert.True(Timer1(f).Enabled)
        ' The timer is stopped again before Enter, so no tick runs during the restart checks.
        Timer1(f).Enabled = False
        Press(f, Keys.Enter)
        ' Enter restarts the game at -1200 with background 0, the same state that StageAll sets.
        Assert.Equal(-1200, f.m_GameTime)
        Assert.Equal(0, f.m_Back_No)
        Press(f, Keys.Escape)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub FileMenuStartsEachStageAndKeepsOneTicked()
        Using f = NewGame()
            For stage = 1 To 5
                ' An enemy slot is marked active first, so the assertion below proves that
                ' starting a stage clears it.
                f.ch_Teki1_1_Active(0) = 1
                Choose(f, "Stage" & stage)
                Assert.Equal(stage, f.m_Back_No)
                Assert.Equal(0, f.m_GameTime)
                Assert.Equal(0, f.ch_Teki1_1_Active(0))
            Next
            Choose(f, "StageAll")
            Assert.Equal(0, f.m_Back_No)
            Assert.Equal(-1200, f.m_GameTime)
            Choose(f, "Stage1BossBattle")
            Assert.Equal(1, f.m_Boss_Game_On)
            Choose(f, "EiroStage")
            Assert.Equal(6, f.m_Back_No)
            Assert.Equal(0, f.m_Boss_Game_On)
            ' After all the choices, EiroStage, the last one chosen, must be the only ticked item
            ' in the group.
            Dim ticked = {"Stage1", "Stage2", "Stage3", "Stage4", "Stage5", "StageAll", "Stage1BossBattle", "EiroStage"}.
                Where(Function(n) Item(f, n).Checked).ToArray()
            Assert.Equal({"EiroStage"}, ticked)
            Choose(f, "Exit")
            Assert.True(f.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub FormTimerAndOptionMenus()
        Using f = NewGame()
            Choose(f, "TitleBarOff")
            Assert.Equal(FormBorderStyle.None, f.FormBorderStyle)
            Choose(f, "TitleBarOn")
            Assert.Equal(FormBorderStyle.Sizable, f.FormBorderStyle)
            Assert.False(Item(f, "TitleBarOff").Checked)
            Dim speeds = {5, 10, 15, 20, 25, 30, 35, 40, 45, 50, 60, 70, 80, 90, 100}
            For Each interval In speeds
                Choose(f, "Timer" & interval)
                Assert.Equal(interval, Timer1(f).Interval)
                ' After each choice, exactly one Timer item must be checked.
                Assert.Equal(1, speeds.Count(Function(n) Item(f, "Timer" & n).Checked))
            Next
            Timer1(f).Enabled = True
            Choose(f, "Stop")
            Assert.False(Timer1(f).Enabled)
            ' Choosing Stop a second time must turn the timer back on.
            Choose(f, "Stop")
            Assert.True(Timer1(f).Enabled)
            ' The timer is left off, so it cannot fire while the form is being disposed.
            Timer1(f).Enabled = False
        End Using
    End Sub

    <Fact>
    Public Sub PlayerJikiShotAndDisplayMenus()
        Using f = NewGame()
            Dim counts = {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 100, 1000, 10000}
            For Each n In counts
                Choose(f, "JikiSuu" & n)
                Assert.Equal(n, f.m_Jiki_Suu)
                ' Every value in the list, 0 through 10000, must set m_Jiki_Suu and leave exactly
                ' one JikiSuu item ticked.
                Assert.Equal(1, counts.Count(Function(c) Item(f, "JikiSuu" & c).Checked))
            Next
            Choose(f, "JikiType2")
            Assert.Equal(2, f.m_Jiki_No)
            Choose(f, "JikiType1")
            Assert.Equal(1, f.m_Jiki_No)
            For n = 1 To 7
                Choose(f, "ShotNo" & n)
                Assert.Equal(n, f.ch_Jiki1_1_Shot1_1_No)
                ' Each ShotNo choice is expected to set Py_Ft to 1 as well as the shot number.
                Assert.Equal(1, Member(f, "ch_Jiki1_1_Shot1_1_Py_Ft"))
            Next
            Dim flags = {New String() {"ScoreHiScore", "m_Score_On"}, New String() {"JikiSuuGage", "m_Jiki_Suu_Gage_On"},
                         New String() {"CircleLineGage", "m_Gage_On"}}
            For Each d In flags
                Dim before As Integer = Member(f, d(1))
                ' The first = assigns and the second compares, so the item's tick is made to match
                ' the field first. Choose then flips the tick through CheckOnClick, so two choices
                ' flip the field and restore it.
                Item(f, d(0)).Checked = before = 1
                Choose(f, d(0))
                Assert.Equal(1 - before, Member(f, d(1)))
                Choose(f, d(0))
                Assert.Equal(before, Member(f, d(1)))
            Next
        End Using
    End Sub
End Class
