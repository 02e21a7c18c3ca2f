' Keeps two groups of menu items acting as single-choice lists and copies the chosen value into
' fields of Form1. Each JikiSuu handler stores its fixed value in m_Jiki_Suu only when its own
' item is checked, then clears every other JikiSuu item whatever the outcome. Each stage handler
' does the same for the stage items, but when its item is checked it first calls InitData1_1 and
' then sets m_Back_No and m_GameTime. The Dispose override releases the components container
' before the base form is disposed.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

    Private Sub JikiSuu1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu1ToolStripMenuItem.Click

        '自機数 1
        If JikiSuu1ToolStripMenuItem.Checked = True Then
            '自機数 1
            m_Jiki_Suu = 1
        End If
        ' The clicked item is left out of this list, so it keeps whatever Checked state it had.
        ' All thirteen other JikiSuu items are cleared even when the clicked item is unchecked. In
        ' that case no item of the group stays checked, while m_Jiki_Suu still holds its earlier
        ' value.
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Same pattern as the count-1 handler. The test of its own Checked flag guards the assignment,
    ''' so m_Jiki_Suu becomes 2 only when this item ends up checked.
    ''' </summary>
    Private Sub JikiSuu2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu2ToolStripMenuItem.Click

        '自機数 2
        If JikiSuu2ToolStripMenuItem.Checked = True Then
            '自機数 2
            m_Jiki_Suu = 2
        End If
        ' Clearing runs after the assignment and never touches JikiSuu2ToolStripMenuItem itself,
        ' so the group settles with at most this item checked.
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Picking this item after item 5 was checked gives m_Jiki_Suu = 3 and turns item 5's check
    ''' mark off in the list below, leaving one mark in the group.
    ''' </summary>
    Private Sub JikiSuu3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu3ToolStripMenuItem.Click

        '自機数 3
        If JikiSuu3ToolStripMenuItem.Checked = True Then
            '自機数 3
            m_Jiki_Suu = 3
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub

    Private Sub JikiSuu4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu4ToolStripMenuItem.Click

        '自機数 4
        If JikiSuu4ToolStripMenuItem.Checked = True Then
            '自機数 4
            m_Jiki_Suu = 4
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Handlers in this group differ only in the stored value and in which item their clearing list
    ''' skips. A handler copied to serve a new item must skip that item, or it would uncheck the
    ''' item just clicked.
    ''' </summary>
    Private Sub JikiSuu5ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu5ToolStripMenuItem.Click

        '自機数 5
        If JikiSuu5ToolStripMenuItem.Checked = True Then
            '自機数 5
            m_Jiki_Suu = 5
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Each handler hard-codes its value and its list. Adding a JikiSuu item means adding it to the
    ''' clearing list of every handler in this group, or its check mark will stay on beside another
    ''' one.
    ''' </summary>
    Private Sub JikiSuu6ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu6ToolStripMenuItem.Click

        '自機数 6
        If JikiSuu6ToolStripMenuItem.Checked = True Then
            '自機数 6
            m_Jiki_Suu = 6
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' If this item is clicked while already checked and stays checked, m_Jiki_Suu is simply
    ''' written with 7 again and the clearing changes nothing.
    ''' </summary>
    Private Sub JikiSuu7ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu7ToolStripMenuItem.Click

        '自機数 7
        If JikiSuu7ToolStripMenuItem.Checked = True Then
            '自機数 7
            m_Jiki_Suu = 7
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub

    Private Sub JikiSuu8ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu8ToolStripMenuItem.Click

        '自機数 8
        If JikiSuu8ToolStripMenuItem.Checked = True Then
            '自機数 8
            m_Jiki_Suu = 8
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub

    Private Sub JikiSuu9ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu9ToolStripMenuItem.Click

        '自機数 9
        If JikiSuu9ToolStripMenuItem.Checked = True Then
            '自機数 9
            m_Jiki_Suu = 9
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' The values step from 1 to 10 by one and then jump to 100, 1000 and 10000. m_Jiki_Suu takes
    ''' exactly the value written in the matching handler, with no range check here.
    ''' </summary>
    Private Sub JikiSuu10ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu10ToolStripMenuItem.Click

        '自機数 10
        If JikiSuu10ToolStripMenuItem.Checked = True Then
            '自機数10
            m_Jiki_Suu = 10
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub

    Private Sub JikiSuu100ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu100ToolStripMenuItem.Click

        '自機数100
        If JikiSuu100ToolStripMenuItem.Checked = True Then
            '自機数100
            m_Jiki_Suu = 100
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub

    Private Sub JikiSuu1000ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu1000ToolStripMenuItem.Click

        '自機数1000
        If JikiSuu1000ToolStripMenuItem.Checked = True Then
            '自機数1000
            m_Jiki_Suu = 1000
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Last of the group. Its clearing list ends at JikiSuu1000, so the thirteen items cleared are
    ''' every JikiSuu item but this one.
    ''' </summary>
    Private Sub JikiSuu10000ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu10000ToolStripMenuItem.Click

        '自機数10000
        If JikiSuu10000ToolStripMenuItem.Checked = True Then
            '自機数10000
            m_Jiki_Suu = 10000
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Stage handlers follow the JikiSuu pattern but do more when their item is checked.
    ''' InitData1_1 runs first, then m_Back_No gets the stage number and m_GameTime is set to zero.
    ''' </summary>
    Private Sub Stage1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stage1ToolStripMenuItem.Click

        'Stage1
        If Stage1ToolStripMenuItem.Checked = True Then
            ' The stage fields are assigned after this call, so any values InitData1_1 may leave
            ' in m_Back_No or m_GameTime are overwritten by the ones chosen here.
            InitData1_1()
            m_Back_No = 1
            m_GameTime = 0     '経過時間リセット
        End If
        ' Seven items are cleared: the other four numbered stages plus Stage1BossBattle, EiroStage
        ' and StageAll. Choosing a single stage therefore also cancels the all-stage choice.
        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
        Stage5ToolStripMenuItem.Checked = False
        Stage1BossBattleToolStripMenuItem.Checked = False
        EiroStageToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Stage 2 when checked runs InitData1_1, then sets m_Back_No = 2 and m_GameTime = 0. When
    ''' unchecked, only the other items are cleared and both fields keep their old values.
    ''' </summary>
    Private Sub Stage2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stage2ToolStripMenuItem.Click

        'Stage2
        If Stage2ToolStripMenuItem.Checked = True Then
            InitData1_1()
            m_Back_No = 2
            m_GameTime = 0     '経過時間リセット
        End If
        Stage1ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
        Stage5ToolStripMenuItem.Checked = False
        Stage1BossBattleToolStripMenuItem.Checked = False
        EiroStageToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False
    End Sub

    Private Sub Stage3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stage3ToolStripMenuItem.Click

        'Stage3
        If Stage3ToolStripMenuItem.Checked = True Then
            InitData1_1()
            m_Back_No = 3
            m_GameTime = 0     '経過時間リセット
        End If
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
        Stage5ToolStripMenuItem.Checked = False
        Stage1BossBattleToolStripMenuItem.Checked = False
        EiroStageToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Stage 4 sets the clock to 0 like the other numbered stages, so switching between numbered
    ''' stages restarts timing from zero each time the new item is checked.
    ''' </summary>
    Private Sub Stage4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stage4ToolStripMenuItem.Click

        'Stage4
        If Stage4ToolStripMenuItem.Checked = True Then
            InitData1_1()
            m_Back_No = 4
            m_GameTime = 0     '経過時間リセット
        End If
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        Stage5ToolStripMenuItem.Checked = False
        Stage1BossBattleToolStripMenuItem.Checked = False
        EiroStageToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' For these five handlers m_Back_No mirrors the stage digit, 1 to 5. StageAll is the only
    ''' handler here that uses 0.
    ''' </summary>
    Private Sub Stage5ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stage5ToolStripMenuItem.Click

        'Stage5
        If Stage5ToolStripMenuItem.Checked = True Then
            InitData1_1()
            m_Back_No = 5
            m_GameTime = 0     '経過時間リセット
        End If
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
        Stage1BossBattleToolStripMenuItem.Checked = False
        EiroStageToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Differs from the numbered stages in two values: m_Back_No is 0, and m_GameTime starts at
    ''' -1200 instead of 0. InitData1_1 still runs first when the item is checked.
    ''' </summary>
    Private Sub StageAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StageAllToolStripMenuItem.Click

        'StageAll
        If StageAllToolStripMenuItem.Checked = True Then
            InitData1_1()
            m_Back_No = 0
            ' Starting 1200 below zero means the elapsed time must rise by 1200 before it reaches
            ' the value the single-stage items start from.
            m_GameTime = -1200
        End If
        ' Clears all five numbered stages and the two named stage items, but not StageAll itself,
        ' which keeps the state the click left it in.
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
        Stage5ToolStripMenuItem.Checked = False
        Stage1BossBattleToolStripMenuItem.Checked = False
        EiroStageToolStripMenuItem.Checked = False
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the components throws.
        Try
            ' components is released only on an explicit dispose, when disposing is True, and only
            ' if it exists. On the finalizer path it is skipped, because other managed objects may
            ' already be gone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through lets the base Form release its own resources in the
            ' matching mode.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
