' Turns key releases, mouse movement, clicks and menu choices into writes on Form1's shared
' fields. Releasing a key zeroes one movement component or clears the fire flag. Mouse movement
' sets the position directly, but only inside m_GameTime windows that depend on m_Back_No. A click
' advances the shot type, m_Boss_Game_On or m_Jiki_No, depending on which m_GameTime window it
' falls in. Most menu items behave as radio groups, each applying its own setting when checked and
' then unchecking its siblings, while the score, gauge and stop items are plain on/off switches.
Option Strict On
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Releasing a direction key zeroes one movement component, and releasing any of seven fire
    ''' keys clears ch_Jiki1_1_Shot1_1_Py_Ft. Keys not listed fall through the Select and change
    ''' nothing, so a key released without a matching press does no harm beyond setting an
    ''' already-zero value to zero.
    ''' </summary>
    Private Sub Form1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        '機体の移動量ゼロとする
        Select Case e.KeyCode
            Case Keys.Up
                ' When igs1_1 is 200 the axes are swapped: Up and Down clear ch_Jiki1_1_Dx, and
                ' Left and Right clear ch_Jiki1_1_Dy. For any other igs1_1 value, Up and Down
                ' clear Dy and Left and Right clear Dx. The same test must be kept identical in
                ' all four direction cases, or releasing a key would zero the wrong component and
                ' leave the released direction's step nonzero.
                If igs1_1 = 200 Then
                    ch_Jiki1_1_Dx = 0
                Else
                    ch_Jiki1_1_Dy = 0
                End If
            Case Keys.Down
                If igs1_1 = 200 Then
                    ch_Jiki1_1_Dx = 0
                Else
                    ch_Jiki1_1_Dy = 0
                End If
            Case Keys.Left
                If igs1_1 = 200 Then
                    ch_Jiki1_1_Dy = 0
                Else
                    ch_Jiki1_1_Dx = 0
                End If
            Case Keys.Right
                If igs1_1 = 200 Then
                    ch_Jiki1_1_Dy = 0
                Else
                    ch_Jiki1_1_Dx = 0
                End If
            ' Space, V, B, N, M, D and F all clear the same flag, so releasing any one of them
            ' resets it even while another of these keys is still held down.
            Case Keys.Space
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.V
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.B
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.N
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.M
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.D
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.F
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
        End Select
    End Sub

    '=================================
    'マウスで機体制御
    Private Sub Form1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        ' Mouse steering runs only while m_Mouse_On is 1, which MousePlayOnToolStripMenuItem_Click
        ' sets; the Off item sets it back to 0.
        If m_Mouse_On = 1 Then
            ' Both windows are inclusive: m_GameTime 291..4400 when m_Back_No is 3, and 291..4700
            ' when m_Back_No is 1, 2, 4 or 5. For any other m_Back_No, including the 0 and 6 set
            ' by the stage menu items, the mouse never moves the position. The X line below
            ' subtracts 15 from the pointer and adds half the difference between 1280 and
            ' Me.Width. For example, with Width 1296 and e.X 400 it gives 400 - 15 - 8 = 377.
            If (m_Back_No = 3 And (m_GameTime >= 291 And m_GameTime <= 4400)) Or ((m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 5) And (m_GameTime >= 291 And m_GameTime <= 4700)) Then

                'MOVEイベントで、マウスが動くごとに、X座標とY座標を取得する
                ch_Jiki1_1_Px = CInt(e.X - (15) + (1280 - Me.Width) / 2)
                ' Y subtracts 70, adds 100, adds half of 720 minus Me.Height, and subtracts 20 for
                ' every step of igs1_1 above 1. Because / yields a Double, CInt rounds halves to
                ' the even neighbour. For example, Height 759, igs1_1 1 and e.Y 300 give 300 - 70
                ' - 19.5 - 0 + 100 = 310.5, which is stored as 310. A form whose size differs from
                ' 1280x720 by an odd amount therefore lands on these half values.
                ch_Jiki1_1_Py = CInt(e.Y - (70) + (720 - Me.Height) / 2 - (20 * (igs1_1 - 1)) + (100))
            End If
        End If
    End Sub
    '=================================

    'ウインドウ：クリック
    Private Sub Form1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        ' Nothing happens unless mouse play is on. Within that, m_GameTime decides which counter a
        ' click advances: 291..4900 advances the shot type, -200..0 toggles boss mode, and 1..200
        ' switches m_Jiki_No. The shot selection below runs on every click, whatever the time.
        If m_Mouse_On = 1 Then

            ' Outside 291..4900 the counter is left alone, so the branches below simply re-select
            ' the current shot number and set the fire flag to 1 again.
            If m_GameTime >= 291 And m_GameTime <= 4900 Then
                Click_Shot_No += 1
            End If

            '発射する弾の種類の指定
            If Click_Shot_No = 0 Then
                ' Counter 0 and counter 1 both give shot 1, and each later click moves one number
                ' up. Every branch also sets the fire flag to 1, which KeyUp clears again.
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 1
            End If
            If Click_Shot_No = 1 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 1
            End If
            If Click_Shot_No = 2 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 2
            End If
            If Click_Shot_No = 3 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 3
            End If
            If Click_Shot_No = 4 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 4
            End If
            If Click_Shot_No = 5 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 5
            End If
            If Click_Shot_No = 6 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 6
            End If
            If Click_Shot_No = 7 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 7
            End If
            If Click_Shot_No = 8 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 8
            End If
            If Click_Shot_No = 9 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 9
            End If
            If Click_Shot_No = 10 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 10
            End If
            If Click_Shot_No = 11 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 11
            End If
            If Click_Shot_No = 12 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 12
            End If
            ' Reaching 8 first sets shot 8 in the branch above; this block then replaces it with
            ' shot 1 and resets the counter to 0. The visible cycle is therefore 1 to 7: from
            ' counter 7, a click gives counter 8 and shot 1, and the next click gives counter 1,
            ' so shot 1 appears on two clicks in a row.
            If Click_Shot_No >= 8 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 1
                Click_Shot_No = 0
            End If
            ' Before the clock passes 0, each click flips m_Boss_Game_On: odd counts give 1 and
            ' even counts give 0. At 6 the counter returns to 0, so the next click gives count 1
            ' and value 1, and the alternation is never broken. Starting from counter 0, the first
            ' click turns boss mode on.
            If m_GameTime >= -200 And m_GameTime <= 0 Then
                Click_Boss_Game_On_No += 1
                If Click_Boss_Game_On_No = 0 Then m_Boss_Game_On = 0
                If Click_Boss_Game_On_No = 1 Then m_Boss_Game_On = 1
                If Click_Boss_Game_On_No = 2 Then m_Boss_Game_On = 0
                If Click_Boss_Game_On_No = 3 Then m_Boss_Game_On = 1
                If Click_Boss_Game_On_No = 4 Then m_Boss_Game_On = 0
                If Click_Boss_Game_On_No = 5 Then m_Boss_Game_On = 1
                If Click_Boss_Game_On_No = 6 Then m_Boss_Game_On = 0
                If Click_Boss_Game_On_No >= 6 Then Click_Boss_Game_On_No = 0
            End If

            ' In 1..200, counts 1 to 6 alternate m_Jiki_No between 1 and 2. Count 7 matches no
            ' mapping, so m_Jiki_No keeps the 2 left by count 6 before the counter resets to 0.
            ' The seventh click in a run therefore changes nothing, and the eighth gives count 1
            ' and m_Jiki_No 1.
            If m_GameTime >= 1 And m_GameTime <= 200 Then
                Click_Jiki_No += 1
                If Click_Jiki_No = 0 Then m_Jiki_No = 1
                If Click_Jiki_No = 1 Then m_Jiki_No = 1
                If Click_Jiki_No = 2 Then m_Jiki_No = 2
                If Click_Jiki_No = 3 Then m_Jiki_No = 1
                If Click_Jiki_No = 4 Then m_Jiki_No = 2
                If Click_Jiki_No = 5 Then m_Jiki_No = 1
                If Click_Jiki_No = 6 Then m_Jiki_No = 2
                If Click_Jiki_No >= 7 Then Click_Jiki_No = 0
            End If

        End If

    End Sub

    'Menu
    '2021/03/07 Exit
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        ' Closing goes through the normal Form.Close path, so any FormClosing and FormClosed
        ' handlers on this form still run.
        Me.Close()
    End Sub

    'menu
    '   'Stage setting
    Private Sub Stage1BossBattleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Stage1BossBattleToolStripMenuItem.Click
        ' The stage items act as a radio group. The stage settings apply only if this item is
        ' checked when the handler runs, but the other stage items are unchecked every time.
        ' Unchecking this item therefore leaves no stage checked and the current game state
        ' untouched.
        If Stage1BossBattleToolStripMenuItem.Checked = True Then
            ' InitData1_1 runs first, so the three assignments after it override anything it
            ' leaves in these fields. m_Back_No 0 falls outside the MouseMove gate, so mouse
            ' steering stays inactive on this stage. The clock starts at -1200, below the -200..0
            ' window in which clicks toggle m_Boss_Game_On.
            InitData1_1()
            m_Back_No = 0
            m_GameTime = -1200
            m_Boss_Game_On = 1
        End If
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
        Stage5ToolStripMenuItem.Checked = False
        EiroStageToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False
    End Sub
    '20180901  追加
    Private Sub EiroStageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EiroStageToolStripMenuItem.Click
        ' Same sequence as the boss-battle item, but with m_Back_No 6 and boss mode off. 6 is also
        ' outside the MouseMove gate. Each stage handler keeps its own list of siblings to
        ' uncheck, so a new stage item has to be added to every list.
        If EiroStageToolStripMenuItem.Checked = True Then
            InitData1_1()
            m_Back_No = 6
            m_GameTime = -1200
            m_Boss_Game_On = 0
        End If
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
        Stage5ToolStripMenuItem.Checked = False
        Stage1BossBattleToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False
    End Sub
    '--------------
    'Title_Bar
    Private Sub TitleBarOnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TitleBarOnToolStripMenuItem.Click
        ' FormBorderStyle.Sizable brings back the title bar and resizable border. MouseMove
        ' centres with Me.Width and Me.Height, so any change in the outer size shifts where a
        ' given pointer position lands.
        If TitleBarOnToolStripMenuItem.Checked = True Then
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        End If
        TitleBarOffToolStripMenuItem.Checked = False
    End Sub
    Private Sub TitleBarOffToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TitleBarOffToolStripMenuItem.Click
        ' FormBorderStyle.None removes the title bar and border; as with the On item, the setting
        ' applies only when this item ends up checked.
        If TitleBarOffToolStripMenuItem.Checked = True Then
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        End If
        TitleBarOnToolStripMenuItem.Checked = False
    End Sub

    '2016/06/22
    '   Play Speed
    Private Sub Timer5ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer5ToolStripMenuItem.Click
        ' Timer1.Interval is in milliseconds, so 5 asks for a tick every 5 ms and 100 for one
        ' every 100 ms; smaller values mean more frequent ticks. Each of the fifteen speed items
        ' sets its own interval only when checked, then unchecks the other fourteen.
        If Timer5ToolStripMenuItem.Checked = True Then
            Timer1.Interval = 5
        End If
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    ''' <summary>
    ''' Same pattern as the 5 ms item. Adding a speed means unchecking the new item in every
    ''' existing handler and listing every existing item in the new handler.
    ''' </summary>
    Private Sub Timer10ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer10ToolStripMenuItem.Click
        If Timer10ToolStripMenuItem.Checked = True Then
            Timer1.Interval = 10
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer15ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer15ToolStripMenuItem.Click
        If Timer15ToolStripMenuItem.Checked = True Then
            Timer1.Interval = 15
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer20ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer20ToolStripMenuItem.Click
        If Timer20ToolStripMenuItem.Checked = True Then
            Timer1.Interval = 20
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer25ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer25ToolStripMenuItem.Click
        If Timer25ToolStripMenuItem.Checked = True Then
            Timer1.Interval = 25
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer30ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer30ToolStripMenuItem.Click
        If Timer30ToolStripMenuItem.Checked = True Then
            Timer1.Interval = 30
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer35ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer35ToolStripMenuItem.Click
        If Timer35ToolStripMenuItem.Checked = True Then
            Timer1.Interval = 35
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer40ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer40ToolStripMenuItem.Click
        If Timer40ToolStripMenuItem.Checked = True Then
            Timer1.Interval = 40
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer45ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer45ToolStripMenuItem.Click
        If Timer45ToolStripMenuItem.Checked = True Then
            Timer1.Interval = 45
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    ''' <summary>
    ''' From 50 ms upward the choices move in 10 ms steps instead of 5.
    ''' </summary>
    Private Sub Timer50ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer50ToolStripMenuItem.Click
        If Timer50ToolStripMenuItem.Checked = True Then
            Timer1.Interval = 50
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer60ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer60ToolStripMenuItem.Click
        If Timer60ToolStripMenuItem.Checked = True Then
            Timer1.Interval = 60
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer70ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer70ToolStripMenuItem.Click
        If Timer70ToolStripMenuItem.Checked = True Then
            Timer1.Interval = 70
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer80ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer80ToolStripMenuItem.Click
        If Timer80ToolStripMenuItem.Checked = True Then
            Timer1.Interval = 80
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer90ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer90ToolStripMenuItem.Click
        If Timer90ToolStripMenuItem.Checked = True Then
            Timer1.Interval = 90
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    ''' <summary>
    ''' The longest interval offered, at most ten ticks per second. Unchecking it leaves no speed
    ''' checked and Timer1.Interval at 100.
    ''' </summary>
    Private Sub Timer100ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer100ToolStripMenuItem.Click
        If Timer100ToolStripMenuItem.Checked = True Then
            Timer1.Interval = 100
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
    End Sub
    '---------------
    '   Jiki type
    Private Sub JikiType1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiType1ToolStripMenuItem.Click
        ' Clicks in game time 1..200 alternate this same m_Jiki_No field without updating the
        ' menu, so the check mark can disagree with the value afterwards.
        If JikiType1ToolStripMenuItem.Checked = True Then
            m_Jiki_No = 1
        End If
        JikiType2ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiType2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiType2ToolStripMenuItem.Click
        If JikiType2ToolStripMenuItem.Checked = True Then
            m_Jiki_No = 2
        End If
        JikiType1ToolStripMenuItem.Checked = False
    End Sub
    '---------------
    '   Turn ShotNo
    Private Sub ShotNo1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShotNo1ToolStripMenuItem.Click
        ' Picking a shot number also sets the fire flag to 1, as a click does. Click_Shot_No is
        ' not touched, so the next in-game click continues the click cycle from its own count, not
        ' from the number chosen here.
        If ShotNo1ToolStripMenuItem.Checked = True Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 1
        End If
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False
    End Sub
    Private Sub ShotNo2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShotNo2ToolStripMenuItem.Click
        If ShotNo2ToolStripMenuItem.Checked = True Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 2
        End If
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False
    End Sub
    Private Sub ShotNo3ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShotNo3ToolStripMenuItem.Click
        If ShotNo3ToolStripMenuItem.Checked = True Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 3
        End If
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False
    End Sub
    Private Sub ShotNo4ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShotNo4ToolStripMenuItem.Click
        If ShotNo4ToolStripMenuItem.Checked = True Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 4
        End If
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False
    End Sub
    Private Sub ShotNo5ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShotNo5ToolStripMenuItem.Click
        If ShotNo5ToolStripMenuItem.Checked = True Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 5
        End If
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False
    End Sub
    Private Sub ShotNo6ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShotNo6ToolStripMenuItem.Click
        If ShotNo6ToolStripMenuItem.Checked = True Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 6
        End If
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False
    End Sub
    ''' <summary>
    ''' Seven shot items match the 1..7 range that the click cycle can reach.
    ''' </summary>
    Private Sub ShotNo7ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShotNo7ToolStripMenuItem.Click
        If ShotNo7ToolStripMenuItem.Checked = True Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 7
        End If
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False
    End Sub
    Private Sub MousePlayOnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MousePlayOnToolStripMenuItem.Click
        ' m_Mouse_On gates both MouseMove and Click. KeyUp does not test it, so keyboard releases
        ' keep working in both modes.
        If MousePlayOnToolStripMenuItem.Checked = True Then
            m_Mouse_On = 1
        End If
        MousePlayOffToolStripMenuItem.Checked = False
    End Sub
    Private Sub MousePlayOffToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MousePlayOffToolStripMenuItem.Click
        If MousePlayOffToolStripMenuItem.Checked = True Then
            m_Mouse_On = 0
        End If
        MousePlayOnToolStripMenuItem.Checked = False
    End Sub
    '20180901  スコアの表示のオンオフ
    Private Sub ScoreHiScoreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ScoreHiScoreToolStripMenuItem.Click
        ' Unlike the radio groups, this item mirrors Checked in both directions, so each click
        ' flips m_Score_On between 1 and 0.
        If ScoreHiScoreToolStripMenuItem.Checked = True Then
            m_Score_On = 1
        End If
        If ScoreHiScoreToolStripMenuItem.Checked = False Then
            m_Score_On = 0
        End If
    End Sub
    Private Sub JikiSuuGageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuuGageToolStripMenuItem.Click
        ' Same two-way mirror for m_Jiki_Suu_Gage_On: checked gives 1 and unchecked gives 0.
        If JikiSuuGageToolStripMenuItem.Checked = True Then
            m_Jiki_Suu_Gage_On = 1
        End If
        If JikiSuuGageToolStripMenuItem.Checked = False Then
            m_Jiki_Suu_Gage_On = 0
        End If
    End Sub
    Private Sub CircleLineGageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CircleLineGageToolStripMenuItem.Click
        ' Same two-way mirror for m_Gage_On.
        If CircleLineGageToolStripMenuItem.Checked = True Then
            m_Gage_On = 1
        End If
        If CircleLineGageToolStripMenuItem.Checked = False Then
            m_Gage_On = 0
        End If
    End Sub
    Private Sub StopToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StopToolStripMenuItem.Click
        ' Disabling Timer1 stops its ticks until the item is unchecked. Re-enabling resumes at
        ' whatever Interval the speed items last set.
        If StopToolStripMenuItem.Checked = True Then
            Timer1.Enabled = False
        End If
        If StopToolStripMenuItem.Checked = False Then
            Timer1.Enabled = True
        End If
    End Sub
    Private Sub VersionNoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VersionNoToolStripMenuItem.Click
        Version1.Show()
    End Sub
    '機体数
    Private Sub JikiSuu0ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu0ToolStripMenuItem.Click
        ' Sets m_Jiki_Suu to 0 and unchecks the thirteen other count items, 1 to 10, 100, 1000 and
        ' 10000. As in the other groups, unchecking this item leaves m_Jiki_Suu unchanged.
        If JikiSuu0ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 0
        End If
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
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub

End Class
