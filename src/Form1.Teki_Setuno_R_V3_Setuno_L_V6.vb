' Fires, moves, hit-tests and draws rotated enemy shots, with each shot family held in its own set
' of 2-D arrays indexed by enemy slot and shot index. Each family follows one cycle. Init parks
' every shot and clears its slot counter. Set advances that counter once per call and, on
' multiples of 5, asks Put to activate a volley placed relative to the enemy's Px, Py and Rt1_
' fields. Move steps active shots along angle dr, recycles those leaving the field and raises the
' player's BonBon flag on contact. Draw renders each active shot rotated about its own position.
' Set and Draw act only when m_Back_No is 4.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Draws every active L_V3 shot for slots 32–39 on the work bitmap, using the L_V3 arrays
    ''' directly.
    ''' </summary>
    Private Sub DrawTeki1_1_Setuno_L_V3_Val0_0_0(CanvasWork As Bitmap)

        ' Shots are drawn only on background 4; on any other background nothing is drawn, even if
        ' Move keeps advancing shots.
        If m_Back_No <> 4 Then Exit Sub

        Dim g As Graphics
        Dim ma As System.Drawing.Drawing2D.Matrix

        ' The slot range is fixed here, so an active shot in any slot outside 32–39 still moves
        ' and hit-tests but is never drawn.
        For i As Integer = 32 To 39
            For j As Integer = 0 To ch_Teki1_1_Setuno_L_V3_Val0_0_0_MAX
                If ch_Teki1_1_Setuno_L_V3_Val0_0_0_active(i, j) = 1 Then
                    ' A fresh matrix and Graphics are built for each shot because each shot has
                    ' its own pivot. Both are disposed at the end of the iteration so the
                    ' transform does not carry over to the next shot.
                    ma = New System.Drawing.Drawing2D.Matrix
                    ' dr is in radians. It is converted to degrees and offset by -90 so that a
                    ' shot moving straight down (dr = π/2, since y grows downward) gets 0° and its
                    ' sprite stands upright. CInt rounds both the angle and the pivot to whole
                    ' numbers.
                    ma.RotateAt(CInt(-90 + ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(i, j) * 180 / Math.PI), New System.Drawing.PointF(CInt(ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(i, j))))
                    g = Graphics.FromImage(CanvasWork)
                    g.Transform = ma
                    ' The 16×42 sprite is placed at (x-8, y-21), which centres it on the shot
                    ' position, so the rotation pivot is the sprite's centre.
                    If (i >= 32 And i <= 35) Then
                        g.DrawImage(PicSt4_Szak6_Robo0_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(i, j) - 8), CInt(ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(i, j) - 21)), New Size(16, 42)), New Rectangle(New Point(0, 0), New Size(16, 42)), GraphicsUnit.Pixel)
                    End If
                    ' Slots 36–39 use a larger 20×48 sprite, likewise centred with offsets of half
                    ' its width and height.
                    If (i >= 36 And i <= 39) Then
                        g.DrawImage(PicSt4_Szak7_Robo0_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(i, j) - 10), CInt(ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(i, j) - 24)), New Size(20, 48)), New Rectangle(New Point(0, 0), New Size(20, 48)), GraphicsUnit.Pixel)
                    End If
                    g.Dispose()
                    ma.Dispose()
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Resets every R_V3 shot in every slot from 0 to ch_Teki1_1_MAX. Each shot goes to the same
    ''' parking position Move uses after a shot leaves the field. Every shot is set inactive, and
    ''' each slot's volley counter is set to 0, so Set starts a fresh cycle.
    ''' </summary>
    Private Sub InitTeki1_1_Setuno_R_V3_Val0_0_0()

        Dim i, j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_Setuno_R_V3_Val0_0_0_MAX
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) = B270 + 2550
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_active(i, j) = 0
            Next
            ch_Teki1_1_Setuno_R_V3_Val0_0_0_cnt(i) = 0
        Next

    End Sub

    ''' <summary>
    ''' Activates one R_V3 shot at the given slot and index. The early exit keeps a shot that is
    ''' still in flight from being restarted mid-path when its volley time comes round again.
    ''' </summary>
    Private Sub PutTeki1_1_Setuno_R_V3_Val0_0_0(Kazu0 As Integer, Kazu1 As Integer)

        If ch_Teki1_1_Setuno_R_V3_Val0_0_0_active(Kazu0, Kazu1) <> 0 Then Exit Sub

        'パターン1-3
        If m_Back_No = 4 Then
            ' Rows 32-35 spawn on a 36-pixel circle around the part, at angle 90 + 1.5 × Rt1_10
            ' degrees. With Rt1_10 = 0 the angle is 90°, so x = Px + 60 + Rt1_2 + Rt1_3 and y = Py
            ' - 16.
            If (Kazu0 >= 32 And Kazu0 <= 35) Then
                ' Only indices 0–59 receive a spawn position. Other indices, other slots and other
                ' backgrounds skip both the position and the angle assignments but are still
                ' activated below, keeping whatever x, y and dr they last had.
                If (Kazu1 >= 0 And Kazu1 <= 59) Then
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + ch_Teki1_1_Rt1_2(Kazu0) + ch_Teki1_1_Rt1_3(Kazu0) + 45 + 36 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 33 - 32 - 128 + 166 + 36 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                End If
                If (Kazu1 >= 0 And Kazu1 <= 19) Then
                    ' Indices are split into three groups of 20 that share one spawn point but fly
                    ' at base angles of 90°, 100° and 80°, all shifted by 1.5·Rt1_10. For example,
                    ' Rt1_10 = 10 gives 105°, 115° and 95°.
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If (Kazu1 >= 20 And Kazu1 <= 39) Then
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If (Kazu1 >= 40 And Kazu1 <= 59) Then
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (80 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
            End If
            ' Slots 36–39 spawn on a 125-pixel circle instead. With Rt1_10 = 0, the angle is 90°,
            ' so cos is 0 and sin is 1. This gives x = Px + 85 + Rt1_2 + 1.3·Rt1_3 + 2.5·Rt1_4 and
            ' y = Py - 174 + 125 = Py - 49.
            If (Kazu0 >= 36 And Kazu0 <= 39) Then
                If (Kazu1 >= 0 And Kazu1 <= 59) Then
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + ch_Teki1_1_Rt1_2(Kazu0) + 1.3 * ch_Teki1_1_Rt1_3(Kazu0) + 2.5 * ch_Teki1_1_Rt1_4(Kazu0) + 70 + 125 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 19 - 38 - 112 - 130 + 125 + 125 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                End If
                If (Kazu1 >= 0 And Kazu1 <= 19) Then
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If (Kazu1 >= 20 And Kazu1 <= 39) Then
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If (Kazu1 >= 40 And Kazu1 <= 59) Then
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (80 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
            End If
        End If

        ' dx and dy are both 9, so Move advances a shot 9 pixels per call along the unit direction
        ' dr. For example, dr = 90° leaves x unchanged and adds 9 to y.
        ch_Teki1_1_Setuno_R_V3_Val0_0_0_dx(Kazu0, Kazu1) = 9
        ch_Teki1_1_Setuno_R_V3_Val0_0_0_dy(Kazu0, Kazu1) = 9
        ch_Teki1_1_Setuno_R_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
        ch_Teki1_1_Setuno_R_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
        ch_Teki1_1_Setuno_R_V3_Val0_0_0_stf(Kazu0, Kazu1) = 1
        ch_Teki1_1_Setuno_R_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
        ch_Teki1_1_Setuno_R_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
        ' Move and Draw only handle shots whose active value is exactly 1. This assignment is what
        ' puts the shot into play.
        ch_Teki1_1_Setuno_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 1

    End Sub

    Private Sub SetPtn1Teki1_1_Setuno_R_V3_Val0_0_0(Kazu0 As Integer, i As Integer)

        ' Fires shot i alone when the counter equals 4·i. For example, i = 5 fires when the
        ' counter reaches 20.
        If ch_Teki1_1_Setuno_R_V3_Val0_0_0_cnt(Kazu0) <> i + 3 * i Then Exit Sub

        PutTeki1_1_Setuno_R_V3_Val0_0_0(Kazu0, i)

    End Sub

    Private Sub SetPtn5Teki1_1_Setuno_R_V3_Val0_0_0(Kazu0 As Integer, i As Integer)

        ' Fires one shot in each of the three direction groups (i, 20+i, 40+i) when the counter
        ' equals 5·i. For example, counter 15 gives i = 3 and activates indices 3, 23 and 43.
        If ch_Teki1_1_Setuno_R_V3_Val0_0_0_cnt(Kazu0) <> 5 * i Then Exit Sub

        PutTeki1_1_Setuno_R_V3_Val0_0_0(Kazu0, i)
        PutTeki1_1_Setuno_R_V3_Val0_0_0(Kazu0, 20 + i)
        PutTeki1_1_Setuno_R_V3_Val0_0_0(Kazu0, 40 + i)

    End Sub

    Private Sub SetTeki1_1_Setuno_R_V3_Val0_0_0(Kazu0 As Integer)

        ' The counter is incremented before it is tested, so after a reset to 0 the next test sees
        ' 1. Volleys therefore fire at counts 5, 10, …, 95, which is i = 1 to 19, and index 0 of
        ' each group is not reached by this loop.
        ch_Teki1_1_Setuno_R_V3_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 4 Then
            ' Only slots 32–39 fire this family. For other slots the counter still rises without
            ' bound on each call.
            If (Kazu0 >= 32 And Kazu0 <= 39) Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_Setuno_R_V3_Val0_0_0(Kazu0, i)
                Next
                ' Count 95 is the last volley (i = 19). Resetting there gives a repeating 95-call
                ' cycle.
                If ch_Teki1_1_Setuno_R_V3_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Advances every active R_V3 shot in every slot, with no background check, and tests each shot
    ''' against the player.
    ''' </summary>
    Private Sub MoveTeki1_1_Setuno_R_V3_Val0_0_0()

        Dim i, j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_Setuno_R_V3_Val0_0_0_MAX
                If ch_Teki1_1_Setuno_R_V3_Val0_0_0_active(i, j) = 1 Then
                    ' Direction comes from cos/sin of dr, scaled by the speeds set in Put. With dx
                    ' = dy = 9, the step length is always 9 pixels.
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) += ch_Teki1_1_Setuno_R_V3_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(i, j))
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j) += ch_Teki1_1_Setuno_R_V3_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(i, j))
                    ' The allowed field extends 130 pixels beyond WG on the left and B270 + WG on
                    ' the right, and 60 pixels above 0 and below B480. A shot that crosses any
                    ' edge is parked again and set inactive, which frees its index for a later
                    ' Put.
                    If ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) <= -130 + WG Or ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) >= B270 + WG + 130 Or ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j) >= B480 + 60 Then
                        ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) = B270 + 2550
                        ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_Setuno_R_V3_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_Setuno_R_V3_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_Setuno_R_V3_Val0_0_0_active(i, j) = 0
                    End If
                    ' The hit test uses the position after the move and after any recycling, so a
                    ' shot just parked is tested at the parking spot.
                    If ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) > 0 Then
                        ' Because of the Or, the test runs while the player is active, or while
                        ' BonBon is still 0 even if the player is inactive.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box spans 30 pixels horizontally (Px+20 to Px+50) and 40
                            ' pixels vertically (Py+30 to Py+70), measured from the player's Px,
                            ' Py. A hit only sets BonBon to 1; the shot stays active and keeps
                            ' flying.
                            If ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Draws active R_V3 shots for slots 32–39 from the R_V3 arrays. It uses the same per-shot
    ''' rotation about the rounded shot position and the same centred sprites as the L_V3 drawer.
    ''' </summary>
    Private Sub DrawTeki1_1_Setuno_R_V3_Val0_0_0(CanvasWork As Bitmap)

        If m_Back_No <> 4 Then Exit Sub

        Dim g As Graphics
        Dim ma As System.Drawing.Drawing2D.Matrix

        For i As Integer = 32 To 39
            For j As Integer = 0 To ch_Teki1_1_Setuno_R_V3_Val0_0_0_MAX
                If ch_Teki1_1_Setuno_R_V3_Val0_0_0_active(i, j) = 1 Then
                    ma = New System.Drawing.Drawing2D.Matrix
                    ' The -90 offset and the degree conversion match the one in Put's dr, so a
                    ' shot's sprite points along the direction Move uses.
                    ma.RotateAt(CInt(-90 + ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(i, j) * 180 / Math.PI), New System.Drawing.PointF(CInt(ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j))))
                    g = Graphics.FromImage(CanvasWork)
                    g.Transform = ma
                    If (i >= 32 And i <= 35) Then
                        g.DrawImage(PicSt4_Szak6_Robo0_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) - 8), CInt(ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j) - 21)), New Size(16, 42)), New Rectangle(New Point(0, 0), New Size(16, 42)), GraphicsUnit.Pixel)
                    End If
                    If (i >= 36 And i <= 39) Then
                        g.DrawImage(PicSt4_Szak7_Robo0_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) - 10), CInt(ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j) - 24)), New Size(20, 48)), New Rectangle(New Point(0, 0), New Size(20, 48)), GraphicsUnit.Pixel)
                    End If
                    g.Dispose()
                    ma.Dispose()
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Resets all L_V6 shots in every slot to the parking position, clears their speeds, angles and
    ''' flags, and zeroes each slot's volley counter.
    ''' </summary>
    Private Sub InitTeki1_1_Setuno_L_V6_Val0_0_0()

        Dim i, j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_Setuno_L_V6_Val0_0_0_MAX
                ch_Teki1_1_Setuno_L_V6_Val0_0_0_x(i, j) = B270 + 2550
                ch_Teki1_1_Setuno_L_V6_Val0_0_0_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_Setuno_L_V6_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_Setuno_L_V6_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_Setuno_L_V6_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_Setuno_L_V6_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_Setuno_L_V6_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_Setuno_L_V6_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_Setuno_L_V6_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_Setuno_L_V6_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_Setuno_L_V6_Val0_0_0_active(i, j) = 0
            Next
            ch_Teki1_1_Setuno_L_V6_Val0_0_0_cnt(i) = 0
        Next

    End Sub

    ''' <summary>
    ''' Activates one L_V6 shot. It exits early if that shot is still active, so a shot in flight is
    ''' not restarted.
    ''' </summary>
    Private Sub PutTeki1_1_Setuno_L_V6_Val0_0_0(Kazu0 As Integer, Kazu1 As Integer)

        If ch_Teki1_1_Setuno_L_V6_Val0_0_0_active(Kazu0, Kazu1) <> 0 Then Exit Sub

        'パターン1
        If m_Back_No = 4 Then
            ' Only slots 13–15 get positions and angles. Indices 0–59 spawn at angle 98° and
            ' indices 60–119 at 82° on a 140-pixel circle, two points mirrored 8° either side of
            ' 90°. Both angles decrease as Rt1_10 grows. Rt1_2, Rt1_3 and Rt1_4 pull the centre
            ' left.
            If (Kazu0 >= 13 And Kazu0 <= 15) Then
                If (Kazu1 >= 0 And Kazu1 <= 59) Then
                    ' The constants reduce to Px - 35 and Py - 39 before the circle term. With
                    ' Rt1_10 = 0, cos 98° ≈ -0.139 and sin 98° ≈ 0.990. For index 0 and zero
                    ' Rt1_2, Rt1_3 and Rt1_4, the shot lands near (Px - 54.5, Py + 99.6).
                    ch_Teki1_1_Setuno_L_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - ch_Teki1_1_Rt1_2(Kazu0) - 0.7 * ch_Teki1_1_Rt1_3(Kazu0) - 0.8 * ch_Teki1_1_Rt1_4(Kazu0) + 50 + 140 * Math.Cos((98 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Setuno_L_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 22 - 43 - 50 + 101 + 140 * Math.Sin((98 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                End If
                If (Kazu1 >= 60 And Kazu1 <= 119) Then
                    ch_Teki1_1_Setuno_L_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - ch_Teki1_1_Rt1_2(Kazu0) - 0.7 * ch_Teki1_1_Rt1_3(Kazu0) - 0.8 * ch_Teki1_1_Rt1_4(Kazu0) + 50 + 140 * Math.Cos((82 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Setuno_L_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 22 - 43 - 50 + 101 + 140 * Math.Sin((82 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                End If
                If (Kazu1 >= 0 And Kazu1 <= 19) Then
                    ' Six groups of 20 indices fly at base angles of 90°, 100° and 110° from the
                    ' 98° point, and 90°, 80° and 70° from the 82° point, each minus 1.5·Rt1_10.
                    ' The fans spread outward on each side.
                    ch_Teki1_1_Setuno_L_V6_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If (Kazu1 >= 20 And Kazu1 <= 39) Then
                    ch_Teki1_1_Setuno_L_V6_Val0_0_0_dr(Kazu0, Kazu1) = (100 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If (Kazu1 >= 40 And Kazu1 <= 59) Then
                    ch_Teki1_1_Setuno_L_V6_Val0_0_0_dr(Kazu0, Kazu1) = (110 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If (Kazu1 >= 60 And Kazu1 <= 79) Then
                    ch_Teki1_1_Setuno_L_V6_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If (Kazu1 >= 80 And Kazu1 <= 99) Then
                    ch_Teki1_1_Setuno_L_V6_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If (Kazu1 >= 100 And Kazu1 <= 119) Then
                    ch_Teki1_1_Setuno_L_V6_Val0_0_0_dr(Kazu0, Kazu1) = (70 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
            End If
        End If

        ' These lines run for any slot and index. A call that skipped the branches above still
        ' activates the shot at speed 9 with its previous position and angle.
        ch_Teki1_1_Setuno_L_V6_Val0_0_0_dx(Kazu0, Kazu1) = 9
        ch_Teki1_1_Setuno_L_V6_Val0_0_0_dy(Kazu0, Kazu1) = 9
        ch_Teki1_1_Setuno_L_V6_Val0_0_0_drt(Kazu0, Kazu1) = 0
        ch_Teki1_1_Setuno_L_V6_Val0_0_0_acnt(Kazu0, Kazu1) = 0
        ch_Teki1_1_Setuno_L_V6_Val0_0_0_stf(Kazu0, Kazu1) = 1
        ch_Teki1_1_Setuno_L_V6_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
        ch_Teki1_1_Setuno_L_V6_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
        ch_Teki1_1_Setuno_L_V6_Val0_0_0_active(Kazu0, Kazu1) = 1

    End Sub

    Private Sub SetPtn1Teki1_1_Setuno_L_V6_Val0_0_0(Kazu0 As Integer, i As Integer)

        ' Fires shot i alone when the counter equals 4·i, the same timing rule as the R_V3
        ' version.
        If ch_Teki1_1_Setuno_L_V6_Val0_0_0_cnt(Kazu0) <> i + 3 * i Then Exit Sub

        PutTeki1_1_Setuno_L_V6_Val0_0_0(Kazu0, i)

    End Sub

    Private Sub SetPtn5Teki1_1_Setuno_L_V6_Val0_0_0(Kazu0 As Integer, i As Integer)

        ' One volley fires a shot in each of the six direction groups. For example, counter 10
        ' gives i = 2 and indices 2, 22, 42, 62, 82 and 102.
        If ch_Teki1_1_Setuno_L_V6_Val0_0_0_cnt(Kazu0) <> 5 * i Then Exit Sub

        PutTeki1_1_Setuno_L_V6_Val0_0_0(Kazu0, i)
        PutTeki1_1_Setuno_L_V6_Val0_0_0(Kazu0, 20 + i)
        PutTeki1_1_Setuno_L_V6_Val0_0_0(Kazu0, 40 + i)
        PutTeki1_1_Setuno_L_V6_Val0_0_0(Kazu0, 60 + i)
        PutTeki1_1_Setuno_L_V6_Val0_0_0(Kazu0, 80 + i)
        PutTeki1_1_Setuno_L_V6_Val0_0_0(Kazu0, 100 + i)

    End Sub

    Private Sub SetTeki1_1_Setuno_L_V6_Val0_0_0(Kazu0 As Integer)

        ' The increment-then-test order gives the same 95-call cycle as R_V3, with volleys at
        ' counts 5 to 95.
        ch_Teki1_1_Setuno_L_V6_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 4 Then
            ' Only slots 13–15 fire this family. Other slots' counters still rise on each call.
            If (Kazu0 >= 13 And Kazu0 <= 15) Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_Setuno_L_V6_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_Setuno_L_V6_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Setuno_L_V6_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same stepping, field limits and parking as the R_V3 mover, applied to the L_V6 arrays for
    ''' every slot on every background.
    ''' </summary>
    Private Sub MoveTeki1_1_Setuno_L_V6_Val0_0_0()

        Dim i, j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_Setuno_L_V6_Val0_0_0_MAX
                If ch_Teki1_1_Setuno_L_V6_Val0_0_0_active(i, j) = 1 Then
                    ' dx·cos(dr) and dy·sin(dr) give a 9-pixel step along the angle set in Put.
                    ch_Teki1_1_Setuno_L_V6_Val0_0_0_x(i, j) += ch_Teki1_1_Setuno_L_V6_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_Setuno_L_V6_Val0_0_0_dr(i, j))
                    ch_Teki1_1_Setuno_L_V6_Val0_0_0_y(i, j) += ch_Teki1_1_Setuno_L_V6_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_Setuno_L_V6_Val0_0_0_dr(i, j))
                    ' The field limits match the other mover. Shots outside them are parked and
                    ' set inactive so Put can reuse the index.
                    If ch_Teki1_1_Setuno_L_V6_Val0_0_0_x(i, j) <= -130 + WG Or ch_Teki1_1_Setuno_L_V6_Val0_0_0_x(i, j) >= B270 + WG + 130 Or ch_Teki1_1_Setuno_L_V6_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_Setuno_L_V6_Val0_0_0_y(i, j) >= B480 + 60 Then
                        ch_Teki1_1_Setuno_L_V6_Val0_0_0_x(i, j) = B270 + 2550
                        ch_Teki1_1_Setuno_L_V6_Val0_0_0_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_Setuno_L_V6_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_Setuno_L_V6_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_Setuno_L_V6_Val0_0_0_active(i, j) = 0
                    End If
                    'ボンボン受け取り判定
                    If ch_Teki1_1_Setuno_L_V6_Val0_0_0_x(i, j) > 0 Then
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is the same 30×40 region offset from the player's Px,
                            ' Py. A hit sets BonBon without removing the shot.
                            If ch_Teki1_1_Setuno_L_V6_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Setuno_L_V6_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_Setuno_L_V6_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Setuno_L_V6_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Draws active L_V6 shots for slots 13–15 only, one rotated sprite per shot.
    ''' </summary>
    Private Sub DrawTeki1_1_Setuno_L_V6_Val0_0_0(CanvasWork As Bitmap)

        If m_Back_No <> 4 Then Exit Sub

        Dim g As Graphics
        Dim ma As System.Drawing.Drawing2D.Matrix

        For i As Integer = 13 To 15
            For j As Integer = 0 To ch_Teki1_1_Setuno_L_V6_Val0_0_0_MAX
                If ch_Teki1_1_Setuno_L_V6_Val0_0_0_active(i, j) = 1 Then
                    ma = New System.Drawing.Drawing2D.Matrix
                    ma.RotateAt(CInt(-90 + ch_Teki1_1_Setuno_L_V6_Val0_0_0_dr(i, j) * 180 / Math.PI), New System.Drawing.PointF(CInt(ch_Teki1_1_Setuno_L_V6_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Setuno_L_V6_Val0_0_0_y(i, j))))
                    g = Graphics.FromImage(CanvasWork)
                    g.Transform = ma
                    ' A single 16×44 sprite is centred on the shot by the -8, -22 offsets, so the
                    ' rotation pivot sits at its middle.
                    g.DrawImage(PicSt4_Szak5_Robo0_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Setuno_L_V6_Val0_0_0_x(i, j) - 8), CInt(ch_Teki1_1_Setuno_L_V6_Val0_0_0_y(i, j) - 22)), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
                    g.Dispose()
                    ma.Dispose()
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Prepares the R_V6 arrays the same way as the other Init routines: every shot in every slot
    ''' is parked, stopped and inactive, and each slot's counter is set to 0.
    ''' </summary>
    Private Sub InitTeki1_1_Setuno_R_V6_Val0_0_0()

        Dim i, j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_Setuno_R_V6_Val0_0_0_MAX
                ch_Teki1_1_Setuno_R_V6_Val0_0_0_x(i, j) = B270 + 2550
                ch_Teki1_1_Setuno_R_V6_Val0_0_0_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_Setuno_R_V6_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_Setuno_R_V6_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_Setuno_R_V6_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_Setuno_R_V6_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_Setuno_R_V6_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_Setuno_R_V6_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_Setuno_R_V6_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_Setuno_R_V6_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_Setuno_R_V6_Val0_0_0_active(i, j) = 0
            Next
            ch_Teki1_1_Setuno_R_V6_Val0_0_0_cnt(i) = 0
        Next

    End Sub

End Class
