' Draws the rotated Val1_0_0 sprites for the current stage, and runs the whole life of the
' Val2_0_0 shots: parking them, starting them in mirrored left and right pairs, steering them
' along curved paths, parking them again once off screen, and setting ch_Jiki1_1_BonBon when one
' reaches Jiki1_1. All state lives in shared arrays indexed first by owner (a Teki1_1 index, 0 to
' ch_Teki1_1_MAX) and then by shot slot, with m_Back_No choosing which owners and paths apply.
' InitTeki1_1_C_V2_Val2_0_0 must run first so every slot starts parked and inactive.
' SetTeki1_1_C_V2_Val2_0_0 advances one owner's counter per call and hands due slots to
' PutTeki1_1_C_V2_Val2_0_0, while MoveTeki1_1_C_V2_Val2_0_0 advances all active slots of all
' owners in one pass.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Jiki1_1
    'Global Variable

    'Teki1_1
    'Global Variable

    'Teki1_1_C_V2_Val1_0_0
    'Global Variable

    Private Sub DrawTeki1_1_C_V2_Val1_0_0(ByVal CanvasWork As Bitmap)
        ' Each stage draws only the owners it uses: 43 to 47 in stage 1, 28 to 33 in stage 2, 20
        ' to 25 in stage 3, 13 to 15 in stage 5, plus owner 56 with its own image in stages 1 to
        ' 5; any other m_Back_No draws nothing.
        Dim i As Integer
        Dim j As Integer
        Dim g As Graphics
        Dim m As Drawing2D.Matrix
        If m_Back_No = 1 Then
            For i = 43 To 47
                For j = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1 Then
                        m = New Drawing2D.Matrix
                        ' dr is the travel angle in radians, so converting it to degrees and
                        ' subtracting 90 turns dr = π/2 (straight down, as screen y grows
                        ' downward) into a rotation of 0, and a shot moving straight down is drawn
                        ' unrotated. CInt rounds the angle to whole degrees and the pivot to whole
                        ' pixels.
                        m.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))
                        ' A fresh Graphics and Matrix are made for each sprite and disposed right
                        ' after, so no rotation carries over to the next sprite or to later
                        ' drawing on CanvasWork.
                        g = Graphics.FromImage(CanvasWork) : g.Transform = m
                        ' The target rectangle is shifted back by half the image size (16 and 18
                        ' for 32 by 36), which centres the image on the object's point, the same
                        ' point the rotation turns about.
                        If i >= 43 And i <= 47 Then g.DrawImage(Me.PicSt1_Bzak1_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 16), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 18)), New Size(32, 36)), New Rectangle(New Point(0, 0), New Size(32, 36)), GraphicsUnit.Pixel)
                        g.Dispose() : m.Dispose()
                    End If
                Next
            Next
            For i = 56 To 56
                For j = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1 Then
                        m = New Drawing2D.Matrix
                        m.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))
                        g = Graphics.FromImage(CanvasWork) : g.Transform = m
                        ' Owner 56 uses a narrow 14 by 42 image, centred the same way with offsets
                        ' 7 and 21.
                        g.DrawImage(Me.PicBoss01_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 7), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 21)), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
                        g.Dispose() : m.Dispose()
                    End If
                Next
            Next
        End If
        If m_Back_No = 2 Then
            For i = 28 To 33
                For j = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1 Then
                        m = New Drawing2D.Matrix
                        m.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))
                        g = Graphics.FromImage(CanvasWork) : g.Transform = m
                        g.DrawImage(Me.PicSt2_Bzak1_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 21), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 21)), New Size(42, 42)), New Rectangle(New Point(0, 0), New Size(42, 42)), GraphicsUnit.Pixel)
                        g.Dispose() : m.Dispose()
                    End If
                Next
            Next
            For i = 56 To 56
                For j = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1 Then
                        m = New Drawing2D.Matrix
                        m.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))
                        g = Graphics.FromImage(CanvasWork) : g.Transform = m
                        g.DrawImage(Me.PicBoss02_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 7), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 21)), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
                        g.Dispose() : m.Dispose()
                    End If
                Next
            Next
        End If
        If m_Back_No = 3 Then
            For i = 20 To 25
                For j = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1 Then
                        m = New Drawing2D.Matrix
                        m.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))
                        g = Graphics.FromImage(CanvasWork) : g.Transform = m
                        g.DrawImage(Me.PicSt3_Bzak0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 10), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 16)), New Size(20, 32)), New Rectangle(New Point(0, 0), New Size(20, 32)), GraphicsUnit.Pixel)
                        g.Dispose() : m.Dispose()
                    End If
                Next
            Next
            For i = 56 To 56
                For j = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1 Then
                        m = New Drawing2D.Matrix
                        m.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))
                        g = Graphics.FromImage(CanvasWork) : g.Transform = m
                        g.DrawImage(Me.PicBoss03_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 8), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 22)), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
                        g.Dispose() : m.Dispose()
                    End If
                Next
            Next
        End If
        If m_Back_No = 4 Then
            For i = 56 To 56
                For j = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1 Then
                        m = New Drawing2D.Matrix
                        m.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))
                        g = Graphics.FromImage(CanvasWork) : g.Transform = m
                        g.DrawImage(Me.PicBoss04_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 8), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 21)), New Size(16, 42)), New Rectangle(New Point(0, 0), New Size(16, 42)), GraphicsUnit.Pixel)
                        g.Dispose() : m.Dispose()
                    End If
                Next
            Next
        End If
        If m_Back_No = 5 Then
            For i = 13 To 15
                For j = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1 Then
                        m = New Drawing2D.Matrix
                        m.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))
                        g = Graphics.FromImage(CanvasWork) : g.Transform = m
                        g.DrawImage(Me.PicSt5_Szak1_Robo0_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 21), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 22)), New Size(42, 44)), New Rectangle(New Point(0, 0), New Size(42, 44)), GraphicsUnit.Pixel)
                        g.Dispose() : m.Dispose()
                    End If
                Next
            Next
            For i = 56 To 56
                For j = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1 Then
                        m = New Drawing2D.Matrix
                        m.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))
                        g = Graphics.FromImage(CanvasWork) : g.Transform = m
                        g.DrawImage(Me.PicBoss05_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 10), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 24)), New Size(20, 48)), New Rectangle(New Point(0, 0), New Size(20, 48)), GraphicsUnit.Pixel)
                        g.Dispose() : m.Dispose()
                    End If
                Next
            Next
        End If
    End Sub

    'Teki1_1_C_V2_Val2_0_0
    'Global Variable

    Private Sub InitTeki1_1_C_V2_Val2_0_0()
        ' Resets every slot of every owner to the parking spot x = B270 + 2550, y = (B480 - 10) /
        ' 2, with zero speed, angle and counters, marks it inactive, and clears each owner's spawn
        ' counter.
        Dim i As Integer
        Dim j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_C_V2_Val2_0_0_MAX
                ch_Teki1_1_C_V2_Val2_0_0_x(i, j) = B270 + 2550
                ch_Teki1_1_C_V2_Val2_0_0_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_C_V2_Val2_0_0_dx(i, j) = 0
                ch_Teki1_1_C_V2_Val2_0_0_dy(i, j) = 0
                ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) = 0
                ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 0
                ch_Teki1_1_C_V2_Val2_0_0_acnt(i, j) = 0
                ch_Teki1_1_C_V2_Val2_0_0_stf(i, j) = 0
                ch_Teki1_1_C_V2_Val2_0_0_bonbon(i, j) = 0
                ch_Teki1_1_C_V2_Val2_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_C_V2_Val2_0_0_active(i, j) = 0
            Next
            ch_Teki1_1_C_V2_Val2_0_0_cnt(i) = 0
        Next
    End Sub

    ''' <summary>
    ''' Starts slot Kazu1 of owner Kazu0 only if it is inactive, so a shot still in flight is never
    ''' restarted when its turn comes again. Start positions are set only for owners 43 to 47 in
    ''' stage 1 and owner 56 in stage 5; otherwise x and y keep the slot's current values.
    ''' </summary>
    Private Sub PutTeki1_1_C_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_C_V2_Val2_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                If Kazu0 >= 43 And Kazu0 <= 47 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Worked through, the left shot starts at x = Px - 25 - 0.7 * Rt1_2 - 1.3
                        ' * Rt1_3 and the right one at Px + 55 + 0.7 * Rt1_2 + 1.3 * Rt1_3,
                        ' symmetric about Px + 15 and spreading as Rt1_2 and Rt1_3 grow; both y
                        ' sums reduce to Py + 17 - 4 * Rt1_3.
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (25) - (40) - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 1.3 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15 + 27 + 40) - (181) + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0) + 240
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (25) + (40) + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 1.3 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15 + 27 + 40) - (181) + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0) + 240
                    End If
                End If
            End If
            If m_Back_No = 5 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Owner 56 places its pair 180 either side of Px + 15, at Px - 165 and Px
                        ' + 195, both at y = Py + 40.
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (15) - (180)
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (165) + 205
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (15) + (180)
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (165) + 205
                    End If
                End If
            End If
            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ' Slots outside 0 to 39 keep their previous dx, dy and dr.
                ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 10
                ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 10
            End If
            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ' Every shot starts heading straight down; drt restarts at 0 below so
                ' MoveTeki1_1_C_V2_Val2_0_0 runs its steering phases from tick 1.
                ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2.0#
            End If
            ch_Teki1_1_C_V2_Val2_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val2_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val2_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V2_Val2_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val2_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val2_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    Private Sub SetPtn1Teki1_1_C_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val2_0_0(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' Places the mirrored pair i and 20 + i together so both streams stay in step; for example i =
    ''' 3 fires slots 3 and 23 at count 15.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_C_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val2_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val2_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' Same pairing on a 3-count spacing, so pair i fires at count 3 * i.
    ''' </summary>
    Private Sub SetPtn3Teki1_1_C_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_C_V2_Val2_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val2_0_0(Kazu0, 20 + i)
        End If
    End Sub

    Private Sub SetTeki1_1_C_V2_Val2_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer
        ' The counter is advanced before the checks, so right after a reset the loop first sees
        ' count 1; spacing is measured in calls to this method.
        ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            If Kazu0 >= 43 And Kazu0 <= 47 Then
                ' Within one cycle the loop sees counts 1 to 95, so pair i fires at count 5 * i
                ' for i from 1 to 19.
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val2_0_0(Kazu0, i)
                Next
                ' The reset follows the loop, so at count 95 pair 19 is placed first and the cycle
                ' then repeats every 95 calls.
                If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) >= 5 * 19 Then
                    ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 5 Then
            If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val2_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) >= 5 * 19 Then
                    ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Steering applies only to the stage and owner pairs that PutTeki1_1_C_V2_Val2_0_0 positions;
    ''' any other active shot keeps its angle and moves in a straight line.
    ''' </summary>
    Private Sub MoveTeki1_1_C_V2_Val2_0_0()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_C_V2_Val2_0_0_MAX
                If ch_Teki1_1_C_V2_Val2_0_0_active(i, j) = 1 Then
                    If m_Back_No = 1 Then
                        If i >= 43 And i <= 47 Then
                            ' drt is incremented before the phase tests, so the first move after a
                            ' start or wrap sees 1.
                            ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                ' Stage 1 left shots fly straight down for ticks 1 to 11, then add
                                ' 0.013962634015954637 rad (0.8 degrees) per tick from 12 to 400;
                                ' both later ranges add the same amount. Rising dr past π/2 makes
                                ' cos negative, so the path bends towards smaller x; after tick 74
                                ' the angle is 90 + 63 * 0.8 = 140.4 degrees.
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 11 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) = Math.PI / 2.0#
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 12 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 74 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) += 0.013962634015954637
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) += 0.013962634015954637
                                End If
                                ' At 401 drt wraps to 0, with no turn that tick; the next tick
                                ' sees 1 and snaps dr back to straight down.
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                ' Right shots subtract the same amount, so they bend towards
                                ' larger x.
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 11 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) = Math.PI / 2.0#
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 12 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 74 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) -= 0.013962634015954637
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) -= 0.013962634015954637
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If
                    If m_Back_No = 5 Then
                        If i = 56 Then
                            ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                ' Stage 5 left shots hold 130 degrees (down and towards smaller x)
                                ' for ticks 1 to 3, then turn 1.8 degrees per tick back through
                                ' straight down until tick 74, reaching 130 - 71 * 1.8 = 2.2
                                ' degrees, nearly along +x, and then keep turning 1.1 degrees per
                                ' tick.
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) = Math.PI / 2.0# + 0.6981317007977318
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 74 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) -= 0.031415926535897934
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) -= 0.019198621771937627
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                ' Right shots mirror this from 50 degrees, reaching 50 + 127.8 =
                                ' 177.8 degrees, nearly along -x, after tick 74.
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) = Math.PI / 2.0# - 0.6981317007977318
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 74 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) += 0.031415926535897934
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) += 0.019198621771937627
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If
                    ' Each axis uses its own speed times cos or sin of dr; with dx = dy = 10 and
                    ' dr = π/2, x stays put and y grows by 10 per tick.
                    ch_Teki1_1_C_V2_Val2_0_0_x(i, j) += ch_Teki1_1_C_V2_Val2_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_C_V2_Val2_0_0_dr(i, j))
                    ch_Teki1_1_C_V2_Val2_0_0_y(i, j) += ch_Teki1_1_C_V2_Val2_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_C_V2_Val2_0_0_dr(i, j))
                    ' A shot more than 130 outside the span WG to B270 + WG, above -60 or below
                    ' B480 + 60 is parked at the Init spot and marked inactive, which frees the
                    ' slot for the next PutTeki1_1_C_V2_Val2_0_0.
                    If ch_Teki1_1_C_V2_Val2_0_0_x(i, j) <= -130 + WG Or
                            ch_Teki1_1_C_V2_Val2_0_0_x(i, j) >= B270 + WG + 130 Or
                            ch_Teki1_1_C_V2_Val2_0_0_y(i, j) <= -60 Or
                            ch_Teki1_1_C_V2_Val2_0_0_y(i, j) >= B480 + 60 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(i, j) = B270 + 2550
                        ch_Teki1_1_C_V2_Val2_0_0_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_C_V2_Val2_0_0_dx(i, j) = 0
                        ch_Teki1_1_C_V2_Val2_0_0_dy(i, j) = 0
                        ch_Teki1_1_C_V2_Val2_0_0_active(i, j) = 0
                    End If
                    ' The hit test follows the move for every active shot, whatever its stage or
                    ' owner, and only when x is above 0; with Or it also runs while Jiki1_1 is
                    ' inactive as long as ch_Jiki1_1_BonBon is 0.
                    If ch_Teki1_1_C_V2_Val2_0_0_x(i, j) > 0 Then
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The box spans Px + 20 to Px + 50 across and Py + 30 to Py + 70 down
                            ' from Jiki1_1's position; a shot inside it sets ch_Jiki1_1_BonBon to
                            ' 1 but stays active.
                            If ch_Teki1_1_C_V2_Val2_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And
                                    ch_Teki1_1_C_V2_Val2_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And
                                        ch_Teki1_1_C_V2_Val2_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

End Class
