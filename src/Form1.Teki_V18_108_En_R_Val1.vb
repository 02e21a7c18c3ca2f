' Manages a family of rotating enemy shots. Each field (position, velocity, angle, counters and an
' active flag) has its own two-dimensional array, indexed first by the owning enemy and then by
' the shot slot. The reset routine parks and clears every Val1_0_0 slot. The scheduler bumps a
' per-enemy counter on each call and, at fixed counts, launches rings of 18 slots through the
' placement routine, which positions each shot relative to its enemy and aims the ring at the
' player. The drawing routine reads the Val0_0_0 arrays rather than the Val1_0_0 ones, and renders
' each active slot as a rotated sprite chosen by the stage value m_Back_No.
Partial Public Class Form1

    Inherits Form
    ''' <summary>
    ''' Draws every active Val0_0_0 shot onto CanvasWork for the current stage, visiting only the
    ''' enemy indices that stage uses. Each shot gets its own Graphics and Matrix, disposed right
    ''' after drawing, so one shot's rotation never carries over into the next draw.
    ''' </summary>
    Private Sub DrawTeki1_1_V18_108_En_R_Val0_0_0(ByVal CanvasWork As System.Drawing.Bitmap)

        Dim RotMatrix As System.Drawing.Drawing2D.Matrix
        Dim RotImg As Graphics

        ' The stage blocks are independent, and an m_Back_No outside 1 to 5 draws nothing.
        If (m_Back_No = 1) Then
            For i As Integer = 56 To 56
                For j As Integer = 0 To ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 1) Then
                        RotMatrix = New System.Drawing.Drawing2D.Matrix
                        ' dr is in radians, so multiplying by 180/π gives degrees, and the -90
                        ' turns the tall sprite onto the heading. The leading 0 * 180 / π term
                        ' adds nothing. CInt rounds to whole degrees, so dr = π gives 180 - 90 =
                        ' 90. Rotation is about the shot's own (x, y), so the sprite spins in
                        ' place instead of swinging around the canvas origin.
                        RotMatrix.RotateAt(CInt(0 * 180 / Math.PI + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j) * 180 / Math.PI - 90), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j))))
                        ' A fresh Graphics per shot means the transform assigned next applies to
                        ' this single draw only.
                        RotImg = Graphics.FromImage(CanvasWork)
                        RotImg.Transform = RotMatrix

                        ' The destination top-left is (x - 9, y - 20), which centers the 18x40
                        ' sprite on the rotation point; for example, x = 100 and y = 200 give (91,
                        ' 180). The source rectangle takes only the top-left 18x40 pixels of the
                        ' image, so a larger image is cropped, not scaled.
                        RotImg.DrawImage(PicBoss01_Val04.Image, New Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 18 / 2), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 40 / 2)), New Size(18, 40)), New Rectangle(New System.Drawing.Point(0, 0), New Size(18, 40)), GraphicsUnit.Pixel)
                        ' Both objects are released per shot, since each drawn shot creates a new
                        ' pair every frame and undisposed ones would hold GDI+ resources until
                        ' garbage collection.
                        RotImg.Dispose()
                        RotMatrix.Dispose()

                    End If
                Next j
            Next i
        End If

        If (m_Back_No = 2) Then
            For i As Integer = 56 To 56
                For j As Integer = 0 To ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 1) Then
                        RotMatrix = New System.Drawing.Drawing2D.Matrix
                        RotMatrix.RotateAt(CInt(0 * 180 / Math.PI + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j) * 180 / Math.PI - 90), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j))))
                        RotImg = Graphics.FromImage(CanvasWork)
                        RotImg.Transform = RotMatrix

                        ' Same pattern as stage 1 with an 18x48 sprite, so the centering offset
                        ' becomes (9, 24).
                        RotImg.DrawImage(PicBoss02_Val07.Image, New Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 18 / 2), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 48 / 2)), New Size(18, 48)), New Rectangle(New System.Drawing.Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
                        RotImg.Dispose()
                        RotMatrix.Dispose()

                    End If
                Next j
            Next i
        End If

        If (m_Back_No = 3) Then
            ' Stage 3 draws three enemy groups, each with its own sprite: indices 20 to 25, index
            ' 39 and index 56.
            For i As Integer = 20 To 25
                For j As Integer = 0 To ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 1) Then
                        RotMatrix = New System.Drawing.Drawing2D.Matrix
                        RotMatrix.RotateAt(CInt(0 * 180 / Math.PI + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j) * 180 / Math.PI - 90), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j))))
                        RotImg = Graphics.FromImage(CanvasWork)
                        RotImg.Transform = RotMatrix

                        RotImg.DrawImage(PicSt3_Bzak0_6_Val00.Image, New Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 14 / 2), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 36 / 2)), New Size(14, 36)), New Rectangle(New System.Drawing.Point(0, 0), New Size(14, 36)), GraphicsUnit.Pixel)
                        RotImg.Dispose()
                        RotMatrix.Dispose()

                    End If
                Next j
            Next i

            For i As Integer = 39 To 39
                For j As Integer = 0 To ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 1) Then
                        RotMatrix = New System.Drawing.Drawing2D.Matrix
                        RotMatrix.RotateAt(CInt(0 * 180 / Math.PI + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j) * 180 / Math.PI - 90), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j))))
                        RotImg = Graphics.FromImage(CanvasWork)
                        RotImg.Transform = RotMatrix

                        RotImg.DrawImage(PicSt3_Szak4_Hou0_3_Val00.Image, New Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 14 / 2), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 40 / 2)), New Size(14, 40)), New Rectangle(New System.Drawing.Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                        RotImg.Dispose()
                        RotMatrix.Dispose()

                    End If
                Next j
            Next i

            For i As Integer = 56 To 56
                For j As Integer = 0 To ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 1) Then
                        RotMatrix = New System.Drawing.Drawing2D.Matrix
                        RotMatrix.RotateAt(CInt(0 * 180 / Math.PI + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j) * 180 / Math.PI - 90), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j))))
                        RotImg = Graphics.FromImage(CanvasWork)
                        RotImg.Transform = RotMatrix

                        RotImg.DrawImage(PicBoss03_Val07.Image, New Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 14 / 2), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 46 / 2)), New Size(14, 46)), New Rectangle(New System.Drawing.Point(0, 0), New Size(14, 46)), GraphicsUnit.Pixel)
                        RotImg.Dispose()
                        RotMatrix.Dispose()

                    End If
                Next j
            Next i
        End If

        If (m_Back_No = 4) Then
            ' Indices 32 to 39 share one loop, and the sprite is picked per index inside it.
            For i As Integer = 32 To 39
                For j As Integer = 0 To ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 1) Then
                        RotMatrix = New System.Drawing.Drawing2D.Matrix
                        RotMatrix.RotateAt(CInt(0 * 180 / Math.PI + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j) * 180 / Math.PI - 90), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j))))
                        RotImg = Graphics.FromImage(CanvasWork)
                        RotImg.Transform = RotMatrix

                        ' Only one of these two lines fires for a given i, because the ranges
                        ' 32–35 and 36–39 do not overlap. Each uses its own size, so the centering
                        ' offset is (8, 19) for the first and (9, 21) for the second.
                        If ((i >= 32) And (i <= 35)) Then RotImg.DrawImage(PicSt4_Szak6_Robo0_9_Val01.Image, New Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 16 / 2), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 38 / 2)), New Size(16, 38)), New Rectangle(New System.Drawing.Point(0, 0), New Size(16, 38)), GraphicsUnit.Pixel)
                        If ((i >= 36) And (i <= 39)) Then RotImg.DrawImage(PicSt4_Szak7_Robo0_11_Val01.Image, New Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 18 / 2), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 42 / 2)), New Size(18, 42)), New Rectangle(New System.Drawing.Point(0, 0), New Size(18, 42)), GraphicsUnit.Pixel)
                        RotImg.Dispose()
                        RotMatrix.Dispose()

                    End If
                Next j
            Next i

            For i As Integer = 56 To 56
                For j As Integer = 0 To ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 1) Then
                        RotMatrix = New System.Drawing.Drawing2D.Matrix
                        RotMatrix.RotateAt(CInt(0 * 180 / Math.PI + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j) * 180 / Math.PI - 90), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j))))
                        RotImg = Graphics.FromImage(CanvasWork)
                        RotImg.Transform = RotMatrix

                        RotImg.DrawImage(PicBoss04_Val06.Image, New Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 18 / 2), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 52 / 2)), New Size(18, 52)), New Rectangle(New System.Drawing.Point(0, 0), New Size(18, 52)), GraphicsUnit.Pixel)
                        RotImg.Dispose()
                        RotMatrix.Dispose()

                    End If
                Next j
            Next i
        End If

        If (m_Back_No = 5) Then
            ' Stage 5 draws indices 13 to 15, 44 to 47 and 56, the same enemy indices the
            ' placement routine handles for this stage.
            For i As Integer = 13 To 15
                For j As Integer = 0 To ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 1) Then
                        RotMatrix = New System.Drawing.Drawing2D.Matrix
                        RotMatrix.RotateAt(CInt(0 * 180 / Math.PI + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j) * 180 / Math.PI - 90), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j))))
                        RotImg = Graphics.FromImage(CanvasWork)
                        RotImg.Transform = RotMatrix

                        RotImg.DrawImage(PicSt5_Szak1_Robo0_5_Val01.Image, New Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 16 / 2), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 46 / 2)), New Size(16, 46)), New Rectangle(New System.Drawing.Point(0, 0), New Size(16, 46)), GraphicsUnit.Pixel)
                        RotImg.Dispose()
                        RotMatrix.Dispose()

                    End If
                Next j
            Next i

            For i As Integer = 44 To 47
                For j As Integer = 0 To ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 1) Then
                        RotMatrix = New System.Drawing.Drawing2D.Matrix
                        RotMatrix.RotateAt(CInt(0 * 180 / Math.PI + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j) * 180 / Math.PI - 90), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j))))
                        RotImg = Graphics.FromImage(CanvasWork)
                        RotImg.Transform = RotMatrix

                        RotImg.DrawImage(PicSt5_Szak2_Robo0_12_Val01.Image, New Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 14 / 2), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 46 / 2)), New Size(14, 46)), New Rectangle(New System.Drawing.Point(0, 0), New Size(14, 46)), GraphicsUnit.Pixel)
                        RotImg.Dispose()
                        RotMatrix.Dispose()

                    End If
                Next j
            Next i

            For i As Integer = 56 To 56
                For j As Integer = 0 To ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 1) Then
                        RotMatrix = New System.Drawing.Drawing2D.Matrix
                        RotMatrix.RotateAt(CInt(0 * 180 / Math.PI + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j) * 180 / Math.PI - 90), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j))))
                        RotImg = Graphics.FromImage(CanvasWork)
                        RotImg.Transform = RotMatrix

                        ' This boss sprite is wider at 22x44, so its top-left sits 11 left of and
                        ' 22 above (x, y).
                        RotImg.DrawImage(PicBoss05_Val06.Image, New Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 22 / 2), CInt(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 44 / 2)), New Size(22, 44)), New Rectangle(New System.Drawing.Point(0, 0), New Size(22, 44)), GraphicsUnit.Pixel)
                        RotImg.Dispose()
                        RotMatrix.Dispose()

                    End If
                Next j
            Next i
        End If

    End Sub

    ''' <summary>
    ''' Resets every Val1_0_0 slot for enemy indices 0 to ch_Teki1_1_MAX. It clears motion, counters
    ''' and the active flag, so the placement routine will accept each slot again.
    ''' </summary>
    Private Sub InitTeki1_1_V18_108_En_R_Val1_0_0()

        For i As Integer = 0 To ch_Teki1_1_MAX
            For j As Integer = 0 To ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX
                ' Parks the slot 2550 past B270 horizontally and at half of B480 - 10 vertically.
                ' Put rewrites x and y only for the stage and index pairs it knows, so an
                ' unmatched pair launches from whatever position the slot last held, which after
                ' this reset is this parked spot.
                ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) = B270 + 850 * 3
                ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_V18_108_En_R_Val1_0_0_dx(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_dy(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_drt(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_acnt(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_stf(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_bonbon(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_active(i, j) = 0
            Next j
            ' The per-enemy launch counter is one-dimensional, and zeroing it restarts that
            ' enemy's firing timeline at count 1.
            ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(i) = 0
        Next i

    End Sub

    ''' <summary>
    ''' Launches slot Kazu1 of enemy Kazu0 if that slot is idle. Position is the enemy's Px/Py plus
    ''' a stage-specific offset, speed components are fixed, and the heading is aimed at the player,
    ''' then turned by the slot's place within its ring of 18.
    ''' </summary>
    Private Sub PutTeki1_1_V18_108_En_R_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' An active slot is left untouched, so a shot still in flight is never moved or restarted
        ' when its ring is launched again.
        If (ch_Teki1_1_V18_108_En_R_Val1_0_0_active(Kazu0, Kazu1) = 0) Then

            If (m_Back_No = 1) Then
                If (Kazu0 = 56) Then
                    ' The net offset from the enemy for stage 1 is (-205, -13).
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 220
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 152
                End If
            End If

            If (m_Back_No = 2) Then
                If (Kazu0 = 56) Then
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 186
                    ' The net offset for stage 2 is (-171, -165).
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165
                End If
            End If

            If (m_Back_No = 3) Then
                If (Kazu0 = 39) Then
                    ' Simplifies to x = Px + 263 + 2.2 * Rt1_2, so the spawn point slides
                    ' horizontally with that per-enemy value, and y = Py - 68.
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 109 + 124 + 2.2 * ch_Teki1_1_Rt1_2(Kazu0) + 248
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 60 + 3 + 14
                End If
                If (Kazu0 = 56) Then
                    ' The net offset for index 56 on stage 3 is (-215, -92).
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 230
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 73
                End If
            End If

            If (m_Back_No = 4) Then
                If (Kazu0 = 56) Then
                    ' The net offset for stage 4 is (+68, +205).
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 53
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 380
                End If
            End If

            If (m_Back_No = 5) Then
                If ((Kazu0 >= 13) And (Kazu0 <= 15)) Then
                    ' Simplifies to x = Px + 117 + 1.6 * Rt1_2 and y = Py + 202 for the three
                    ' enemies 13 to 15.
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 19 + 34 + 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 68 + 24 + 10
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 3 + 32 + 50 + 204
                End If

                If ((Kazu0 >= 44) And (Kazu0 <= 47)) Then
                    ' The spawn point lies on a circle of radius 240 around (Px + 15 + 0.8 * Rt1_2
                    ' + 1.7 * Rt1_3, Py - 46), at an angle of -0.4 degrees per unit of Rt1_10. For
                    ' example, Rt1_10 = 0 puts it 240 to the right of that center, while Rt1_10 =
                    ' 225 gives -90 degrees, which puts it 240 lower in y.
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 105 + 120 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 1.7 * ch_Teki1_1_Rt1_3(Kazu0) + (20 * 12) * Math.Cos(-0.4 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 43 - 23 + 45 + (20 * 12) * Math.Sin(-0.4 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                End If

                If (Kazu0 = 56) Then
                    ' The net offset for index 56 on stage 5 is (+172, -165).
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 157
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 10
                End If
            End If

            ' Slots 0 to 107 all get dx = dy = 16, while a slot above 107 would keep its previous
            ' speed and heading.
            If ((Kazu1 >= 0) And (Kazu1 <= 107)) Then
                ch_Teki1_1_V18_108_En_R_Val1_0_0_dx(Kazu0, Kazu1) = 4 * 4
                ch_Teki1_1_V18_108_En_R_Val1_0_0_dy(Kazu0, Kazu1) = 4 * 4
            End If
            ' The six lines here share one formula and differ only in the first slot of each
            ' 18-slot ring that is subtracted. Atan2 of (shot minus player) is the direction from
            ' the player to the shot, so adding π gives a base heading from the shot toward the
            ' player; the +5 and +30 terms offset both points first. Each step within the ring
            ' adds 20 degrees, so 18 slots cover 0 to 340 degrees, a full circle whose first shot
            ' is aimed at the player.
            If ((Kazu1 >= 0) And (Kazu1 <= 17)) Then ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 0) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30)), (ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30)))
            If ((Kazu1 >= 18) And (Kazu1 <= 35)) Then ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 18) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30)), (ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30)))

            ' Each ring is based on the player's position at its own launch, so rings launched a
            ' few calls apart follow the player's movement in between.
            If ((Kazu1 >= 36) And (Kazu1 <= 53)) Then ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 36) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30)), (ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30)))
            If ((Kazu1 >= 54) And (Kazu1 <= 71)) Then ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 54) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30)), (ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30)))
            If ((Kazu1 >= 72) And (Kazu1 <= 89)) Then ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 72) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30)), (ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30)))
            If ((Kazu1 >= 90) And (Kazu1 <= 107)) Then ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 90) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30)), (ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30)))

            ' The remaining per-shot counters and flags start at zero, except stf, which starts at
            ' 1.
            ch_Teki1_1_V18_108_En_R_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_R_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_R_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V18_108_En_R_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_R_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ' The active flag is set last, so the slot goes live only after every field is filled;
            ' it then blocks further Put calls for this slot until it is cleared.
            ch_Teki1_1_V18_108_En_R_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If

    End Sub

    ''' <summary>
    ''' Advances enemy Kazu0's launch timeline by one step and, at six fixed counts, launches one
    ''' ring of 18 slots through the placement routine. Because the counter wraps at 200, the
    ''' pattern repeats every 200 calls.
    ''' </summary>
    Private Sub SetTeki1_1_V18_108_En_R_Val1_0_0(ByVal Kazu0 As Integer)

        ' Only these stage and index pairs run the timeline: stage 3 index 39, stage 4 index 56,
        ' and stage 5 indices 13–15, 44–47 and 56. Any other pair leaves the counter untouched and
        ' launches nothing, even where the placement routine has an offset for it.
        If (((m_Back_No = 3) And (Kazu0 = 39)) Or ((m_Back_No = 4) And (Kazu0 = 56)) Or ((m_Back_No = 5) And ((((Kazu0 >= 13) And (Kazu0 <= 15)) Or ((Kazu0 >= 44) And (Kazu0 <= 47))) Or (Kazu0 = 56)))) Then

            ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) += 1
            ' Rings go out in pairs five calls apart. Counts 10 and 15 launch slots 0–17 and then
            ' 18–35, and the next pairs follow at counts 30/35 and 50/55.
            If (ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 10) Then
                For k As Integer = 0 To 17
                    PutTeki1_1_V18_108_En_R_Val1_0_0(Kazu0, k)
                Next k
            End If

            If (ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 15) Then
                For k As Integer = 18 To 35
                    PutTeki1_1_V18_108_En_R_Val1_0_0(Kazu0, k)
                Next k
            End If

            If (ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 30) Then
                For k As Integer = 36 To 53
                    PutTeki1_1_V18_108_En_R_Val1_0_0(Kazu0, k)
                Next k
            End If

            If (ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 35) Then
                For k As Integer = 54 To 71
                    PutTeki1_1_V18_108_En_R_Val1_0_0(Kazu0, k)
                Next k
            End If

            If (ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 50) Then
                For k As Integer = 72 To 89
                    PutTeki1_1_V18_108_En_R_Val1_0_0(Kazu0, k)
                Next k
            End If

            If (ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 55) Then
                For k As Integer = 90 To 107
                    PutTeki1_1_V18_108_En_R_Val1_0_0(Kazu0, k)
                Next k
            End If

            ' Both branches reset the counter to 0 at 200 in the same way. Counts 56 to 199 launch
            ' nothing, so after the reset the next launch at count 10 comes exactly 200 calls
            ' after the previous one.
            If ((Kazu0 = 54) Or (Kazu0 = 55)) Then
                If (ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) >= 200) Then ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 0
            Else
                If (ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) >= 200) Then ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 0
            End If
        End If

    End Sub

End Class
