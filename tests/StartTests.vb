''' <summary>Job 1 and 2: the clock runs the title, the selects and the stages in turn.</summary>
Public Class StartTests
    <Fact>
    Public Sub ClockRunsTitleSelectsIntoStage1()
        Using f = NewGame()
            ' A fresh game starts its clock at -1200, the title phase before stage play.
            Assert.Equal(-1200, f.m_GameTime)
            f.m_GameTime = -1001
            Tick(f)
            ' One tick from -1001 lands at -200, a jump rather than a step of one, which pins a
            ' title-to-select handover.
            Assert.Equal(-200, f.m_GameTime)
            f.m_GameTime = 0
            Tick(f, 2)
            Assert.Equal(1, Member(f, "ch_Jiki1_1_Active"))
            ' From 198, two ticks reach 200, and the stage number is then 1.
            f.m_GameTime = 198
            Tick(f, 2)
            Assert.Equal(1, f.m_Back_No)
            Assert.Equal(200, f.m_GameTime)
        End Using
    End Sub

    <Fact>
    Public Sub EachStageHandsOnAtItsEndAndStage6ReturnsToTitle()
        Using f = NewGame()
            ' Stage end times for stages 1 to 5; stage 3 ends earlier, at 4750.
            Dim ends = {5050, 5050, 4750, 5050, 5050}
            For stage = 1 To 5
                f.m_Back_No = stage
                ' Starting one below the end means a single tick crosses it, so the stage advances
                ' and the clock restarts at 1.
                f.m_GameTime = ends(stage - 1) - 1
                Tick(f)
                Assert.Equal(stage + 1, f.m_Back_No)
                Assert.Equal(1, f.m_GameTime)
            Next
            ' Stage 6 at 5799 returns to stage 0 with the clock back at -1200.
            f.m_GameTime = 5799
            Tick(f)
            Assert.Equal(0, f.m_Back_No)
            Assert.Equal(-1200, f.m_GameTime)
        End Using
    End Sub

    <Fact>
    Public Sub EnterRestartsFromTheTitleWithEnemiesCleared()
        Using f = NewPlay(3, 1000)
            ' Enemy slot 5 and one of its sub-entries are set so the Enter reset can be seen to
            ' clear them.
            f.ch_Teki1_1_Active(5) = 1
            f.ch_Teki1_1_C_V1_Val0_0_0_active(5, 0) = 1
            Press(f, Keys.Enter)
            Assert.Equal(0, f.m_Back_No)
            Assert.Equal(-1200, f.m_GameTime)
            Assert.Equal(0, f.ch_Teki1_1_Active(5))
            Assert.Equal(0, f.ch_Teki1_1_C_V1_Val0_0_0_active(5, 0))
        End Using
    End Sub

    <Fact>
    Public Sub AboutVersionOpensVersion1()
        Using f = NewGame()
            Choose(f, "VersionNo")
            ' The window is found by its type name among the open forms.
            Dim w = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType().Name = "Version1")
            Assert.NotNull(w)
            Assert.Contains("Version", w.Controls.Cast(Of Control).First().Text)
            ' Closing removes it from the open forms for later tests.
            w.Close()
        End Using
    End Sub
End Class
