' Three routines keep an aimed ring-shot bullet pattern in parallel two-dimensional arrays,
' indexed by enemy row and bullet slot, and a fourth draws bullets from a separate set of arrays.
' The init routine clears every Val1_0_0 slot, parks it at a fixed point and zeroes each row's
' counter. The set routine is called with one enemy row and counts calls on that row. At six fixed
' counts in a 200-call cycle it asks the put routine to spawn an 18-bullet ring aimed at the
' player, and the put routine fills in one slot's position, speed and heading and marks it active.
' The draw routine paints active entries of the Val0_0_0 arrays onto a bitmap, with rows and
' sprites chosen by m_Back_No. Init must run before the first set call so counters start at zero
' and all slots are inactive.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For the current m_Back_No (1 to 5), walks fixed enemy rows and every slot up to the Val0_0_0
    ''' MAX, and draws each active entry onto CanvasWork; any other m_Back_No draws nothing. Each
    ''' block repeats the same steps with its own row range, sprite and size.
    ''' </summary>
    Private Sub DrawTeki1_1_V18_108_En_L_Val0_0_0(ByVal CanvasWork As Bitmap)

        If (m_Back_No = 1) Then
            For j0 As Integer = 56 To 56
                For j1 As Integer = 0 To ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_L_Val0_0_0_active(j0, j1) = 1) Then
                        Dim g As Graphics
                        Dim m As New System.Drawing.Drawing2D.Matrix()
                        ' The heading dr is in radians; it is turned into degrees, shifted by -90
                        ' and rounded to a whole degree by CInt, then used to rotate about the
                        ' bullet's own point. For example dr = π/2 gives -90 + 90 = 0°, so the
                        ' sprite is drawn unrotated, while dr = π gives 90°.
                        m.RotateAt(CInt(-90.0 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(j0, j1) * 180.0 / Math.PI), New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1), ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        ' The destination rectangle has the sprite size and is placed so its
                        ' centre sits on (x, y): 18x40 with offsets of 9 and 20. The source
                        ' rectangle takes the same size from the image's top-left corner, so the
                        ' image is not scaled.
                        g.DrawImage(PicBoss01_Val04.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1) - 9, ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1) - 20), New Size(18, 40)), New Rectangle(New Point(0, 0), New Size(18, 40)), GraphicsUnit.Pixel)
                        ' A new Graphics and Matrix are made and disposed for each drawn bullet,
                        ' so one bullet's rotation never carries over to the next.
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
        End If

        ' Stage 2 draws only row 56, with a taller 18x48 sprite centred by offsets 9 and 24.
        If (m_Back_No = 2) Then
            For j0 As Integer = 56 To 56
                For j1 As Integer = 0 To ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_L_Val0_0_0_active(j0, j1) = 1) Then
                        Dim g As Graphics
                        Dim m As New System.Drawing.Drawing2D.Matrix()
                        m.RotateAt(CInt(-90.0 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(j0, j1) * 180.0 / Math.PI), New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1), ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        g.DrawImage(PicBoss02_Val07.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1) - 9, ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1) - 24), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
        End If

        If (m_Back_No = 3) Then
            ' Stage 3 draws three groups in turn: rows 20 to 25, then row 39, then row 56, each
            ' with its own sprite; later groups paint over earlier ones where they overlap.
            For j0 As Integer = 20 To 25
                For j1 As Integer = 0 To ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_L_Val0_0_0_active(j0, j1) = 1) Then
                        Dim g As Graphics
                        Dim m As New System.Drawing.Drawing2D.Matrix()
                        m.RotateAt(CInt(-90.0 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(j0, j1) * 180.0 / Math.PI), New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1), ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        g.DrawImage(PicSt3_Bzak0_6_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1) - 7, ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1) - 18), New Size(14, 36)), New Rectangle(New Point(0, 0), New Size(14, 36)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
            For j0 As Integer = 39 To 39
                For j1 As Integer = 0 To ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_L_Val0_0_0_active(j0, j1) = 1) Then
                        Dim g As Graphics
                        Dim m As New System.Drawing.Drawing2D.Matrix()
                        m.RotateAt(CInt(-90.0 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(j0, j1) * 180.0 / Math.PI), New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1), ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        g.DrawImage(PicSt3_Szak4_Hou0_3_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1) - 7, ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1) - 20), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
            For j0 As Integer = 56 To 56
                For j1 As Integer = 0 To ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_L_Val0_0_0_active(j0, j1) = 1) Then
                        Dim g As Graphics
                        Dim m As New System.Drawing.Drawing2D.Matrix()
                        m.RotateAt(CInt(-90.0 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(j0, j1) * 180.0 / Math.PI), New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1), ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        g.DrawImage(PicBoss03_Val07.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1) - 7, ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1) - 23), New Size(14, 46)), New Rectangle(New Point(0, 0), New Size(14, 46)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
        End If

        If (m_Back_No = 4) Then
            ' Stage 4 covers rows 32 to 39 in one loop and picks the sprite per row inside it.
            For j0 As Integer = 32 To 39
                For j1 As Integer = 0 To ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_L_Val0_0_0_active(j0, j1) = 1) Then
                        Dim g As Graphics
                        Dim m As New System.Drawing.Drawing2D.Matrix()
                        m.RotateAt(CInt(-90.0 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(j0, j1) * 180.0 / Math.PI), New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1), ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        ' Rows 32 to 35 use a 16x38 image and rows 36 to 39 an 18x42 image; the
                        ' rotation is already set up for either.
                        If (j0 >= 32 And j0 <= 35) Then
                            g.DrawImage(PicSt4_Szak6_Robo0_9_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1) - 8, ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1) - 19), New Size(16, 38)), New Rectangle(New Point(0, 0), New Size(16, 38)), GraphicsUnit.Pixel)
                        End If
                        If (j0 >= 36 And j0 <= 39) Then
                            g.DrawImage(PicSt4_Szak7_Robo0_11_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1) - 9, ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1) - 21), New Size(18, 42)), New Rectangle(New Point(0, 0), New Size(18, 42)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
            For j0 As Integer = 56 To 56
                For j1 As Integer = 0 To ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_L_Val0_0_0_active(j0, j1) = 1) Then
                        Dim g As Graphics
                        Dim m As New System.Drawing.Drawing2D.Matrix()
                        m.RotateAt(CInt(-90.0 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(j0, j1) * 180.0 / Math.PI), New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1), ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        g.DrawImage(PicBoss04_Val06.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1) - 9, ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1) - 26), New Size(18, 52)), New Rectangle(New Point(0, 0), New Size(18, 52)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
        End If

        If (m_Back_No = 5) Then
            For j0 As Integer = 13 To 15
                For j1 As Integer = 0 To ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_L_Val0_0_0_active(j0, j1) = 1) Then
                        Dim g As Graphics
                        Dim m As New System.Drawing.Drawing2D.Matrix()
                        m.RotateAt(CInt(-90.0 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(j0, j1) * 180.0 / Math.PI), New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1), ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        g.DrawImage(PicSt5_Szak1_Robo0_5_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1) - 8, ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1) - 23), New Size(16, 46)), New Rectangle(New Point(0, 0), New Size(16, 46)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
            ' Stage 5 rows 44 to 47 share one 14x46 sprite, centred by offsets 7 and 23.
            For j0 As Integer = 44 To 47
                For j1 As Integer = 0 To ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_L_Val0_0_0_active(j0, j1) = 1) Then
                        Dim g As Graphics
                        Dim m As New System.Drawing.Drawing2D.Matrix()
                        m.RotateAt(CInt(-90.0 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(j0, j1) * 180.0 / Math.PI), New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1), ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        g.DrawImage(PicSt5_Szak2_Robo0_12_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1) - 7, ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1) - 23), New Size(14, 46)), New Rectangle(New Point(0, 0), New Size(14, 46)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
            For j0 As Integer = 56 To 56
                For j1 As Integer = 0 To ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_L_Val0_0_0_active(j0, j1) = 1) Then
                        Dim g As Graphics
                        Dim m As New System.Drawing.Drawing2D.Matrix()
                        m.RotateAt(CInt(-90.0 + ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(j0, j1) * 180.0 / Math.PI), New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1), ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        ' Stage 5's row 56 sprite is 22x44, so its centring offsets are 11 and 22.
                        g.DrawImage(PicBoss05_Val06.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(j0, j1) - 11, ch_Teki1_1_V18_108_En_L_Val0_0_0_y(j0, j1) - 22), New Size(22, 44)), New Rectangle(New Point(0, 0), New Size(22, 44)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
        End If

    End Sub

    ''' <summary>
    ''' Resets every row from 0 to ch_Teki1_1_MAX and every slot up to the Val1_0_0 MAX. Slots end
    ''' inactive, with zero speed, heading and counters, and each row's ring counter is zeroed so
    ''' the next set call counts from 1.
    ''' </summary>
    Private Sub InitTeki1_1_V18_108_En_L_Val1_0_0()
        Dim i0 As Integer, i1 As Integer
        For i0 = 0 To ch_Teki1_1_MAX
            For i1 = 0 To ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX
                ' Put overwrites x and y only for the stage and row pairs it handles. For any
                ' other pair a spawned bullet would start from this parked point, or from wherever
                ' that slot last was.
                ch_Teki1_1_V18_108_En_L_Val1_0_0_x(i0, i1) = B270 + 2550
                ch_Teki1_1_V18_108_En_L_Val1_0_0_y(i0, i1) = (B480 - 10) / 2
                ch_Teki1_1_V18_108_En_L_Val1_0_0_dx(i0, i1) = 0
                ch_Teki1_1_V18_108_En_L_Val1_0_0_dy(i0, i1) = 0
                ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(i0, i1) = 0.0
                ch_Teki1_1_V18_108_En_L_Val1_0_0_drt(i0, i1) = 0
                ch_Teki1_1_V18_108_En_L_Val1_0_0_acnt(i0, i1) = 0
                ch_Teki1_1_V18_108_En_L_Val1_0_0_stf(i0, i1) = 0
                ch_Teki1_1_V18_108_En_L_Val1_0_0_bonbon(i0, i1) = 0
                ch_Teki1_1_V18_108_En_L_Val1_0_0_bonbon_cnt(i0, i1) = 0
                ch_Teki1_1_V18_108_En_L_Val1_0_0_active(i0, i1) = 0
            Next
            ' This per-row counter is the clock the set routine uses to time its rings.
            ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(i0) = 0
        Next
    End Sub


    ''' <summary>
    ''' Spawns one bullet into slot Kazu1 of enemy row Kazu0 if that slot is free. Position comes
    ''' from the enemy's Px and Py plus fixed offsets per stage and row, both speed components
    ''' become 16, and the heading aims the ring at the player.
    ''' </summary>
    Private Sub PutTeki1_1_V18_108_En_L_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' An active slot is left untouched, so a repeat call for a live bullet neither moves nor
        ' re-aims it.
        If (ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 0) Then

            If (m_Back_No = 1) Then
                If (Kazu0 = 56) Then
                    ' The offsets fold to x = Px - 205 and y = Py - 13 for stage 1 row 56.
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 220
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 152
                End If
            End If
            If (m_Back_No = 2) Then
                If (Kazu0 = 56) Then
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 186
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165
                End If
            End If

            If (m_Back_No = 3) Then
                If (Kazu0 = 39) Then
                    ' Folds to x = Px - 233 - 2.2 * Rt1_2 and y = Py - 68, so the spawn point
                    ' slides left as Rt1_2 grows.
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 109 - 124 - 2.2 * ch_Teki1_1_Rt1_2(Kazu0)
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 60 + 3 + 14
                End If
                If (Kazu0 = 56) Then
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 230
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 73
                End If
            End If

            If (m_Back_No = 4) Then
                If (Kazu0 = 56) Then
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 53
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 380
                End If
            End If

            If (m_Back_No = 5) Then
                If (Kazu0 >= 13 And Kazu0 <= 15) Then
                    ' Folded, x = Px - 87 - 1.6 * Rt1_2 and y = Py + 202. For Px = 400, Py = 100
                    ' and Rt1_2 = 10, the bullet starts at (297, 302).
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 19 - 34 - 1.6 * ch_Teki1_1_Rt1_2(Kazu0) - 68 - 24 + 58
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 3 + 32 + 50 + 204
                End If
                If (Kazu0 >= 44 And Kazu0 <= 47) Then
                    ' The cos and sin terms place the spawn on a circle of radius 240 at an angle
                    ' of 180° minus 0.4 * Rt1_10. With Rt1_10 = 0 the angle is 180°, cos is -1 and
                    ' sin is 0, so x = Px - 225 - 0.8 * Rt1_2 - 1.7 * Rt1_3 and y = Py - 46. At
                    ' Rt1_10 = 225 the angle is 90°, and x and y are each 240 larger than at 0.
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 105 - 120 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 1.7 * ch_Teki1_1_Rt1_3(Kazu0) + 240 + 240 * Math.Cos((180.0 - 0.4 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0)
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 43 - 23 + 45 + 240 * Math.Sin((180.0 - 0.4 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0)
                End If
                If (Kazu0 = 56) Then
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 157
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 10
                End If
            End If

            ' Slots outside 0 to 107 keep their previous dx and dy; the set routine only fills
            ' slots 0 to 107.
            If (Kazu1 >= 0 And Kazu1 <= 107) Then
                ch_Teki1_1_V18_108_En_L_Val1_0_0_dx(Kazu0, Kazu1) = 16
                ch_Teki1_1_V18_108_En_L_Val1_0_0_dy(Kazu0, Kazu1) = 16
            End If

            If (Kazu1 >= 0 And Kazu1 <= 17) Then
                ' Atan2 of bullet centre minus player centre (bullet offset 5, player offset 30)
                ' is the angle from the player to the bullet. Adding π reverses it, so slot 0 of
                ' each ring points at the player and each later slot turns 20° more; 18 slots
                ' cover 360°. Example: bullet centre (110, 50), player centre (110, 150):
                ' Atan2(-100, 0) = -π/2, plus π gives π/2 for slot 0, and slot 1 gets π/2 + 20°.
                ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 0) * Math.PI / 180.0 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If

            If (Kazu1 >= 18 And Kazu1 <= 35) Then
                ' Same ring formula with the index taken relative to 18, so each block of 18
                ' restarts at the aimed heading. The aim uses the player position at the moment of
                ' spawning.
                ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 18) * Math.PI / 180.0 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If

            If (Kazu1 >= 36 And Kazu1 <= 53) Then
                ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 36) * Math.PI / 180.0 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If

            If (Kazu1 >= 54 And Kazu1 <= 71) Then
                ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 54) * Math.PI / 180.0 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If

            If (Kazu1 >= 72 And Kazu1 <= 89) Then
                ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 72) * Math.PI / 180.0 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If

            If (Kazu1 >= 90 And Kazu1 <= 107) Then
                ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 90) * Math.PI / 180.0 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If


            ' Counters are cleared and stf is set before active becomes 1, so the slot is fully
            ' reset by the time it is marked live.
            ch_Teki1_1_V18_108_En_L_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_L_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_L_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V18_108_En_L_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_L_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub


    ''' <summary>
    ''' Called with one enemy row; steps that row's counter and, at counts 10, 15, 30, 35, 50 and
    ''' 55, fires an 18-bullet ring into its own block of slots. Because Put skips active slots, a
    ''' ring only fills the slots whose earlier bullets are no longer active.
    ''' </summary>
    Private Sub SetTeki1_1_V18_108_En_L_Val1_0_0(ByVal Kazu0 As Integer)
        ' Only stage 3 row 39, stage 4 row 56 and stage 5 rows 13 to 15, 44 to 47 and 56 pass. For
        ' every other pair, including stages 1 and 2, the counter is not touched and nothing fires
        ' from here.
        If (
            (m_Back_No = 3 And Kazu0 = 39) _
            Or (m_Back_No = 4 And Kazu0 = 56) _
            Or (m_Back_No = 5 And (Kazu0 = 56 Or (Kazu0 >= 13 And Kazu0 <= 15) Or (Kazu0 >= 44 And Kazu0 <= 47))) _
           ) Then
            ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) += 1
            ' Block k (k = 0 to 5) starts at slot 18 * k: count 10 fills 0 to 17, count 15 fills
            ' 18 to 35, and so on up to 90 to 107 at count 55.
            If (ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 10) Then
                For j0 As Integer = 0 To 17
                    PutTeki1_1_V18_108_En_L_Val1_0_0(Kazu0, j0)
                Next
            End If
            If (ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 15) Then
                For j0 As Integer = 18 To 35
                    PutTeki1_1_V18_108_En_L_Val1_0_0(Kazu0, j0)
                Next
            End If
            If (ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 30) Then
                For j0 As Integer = 36 To 53
                    PutTeki1_1_V18_108_En_L_Val1_0_0(Kazu0, j0)
                Next
            End If
            If (ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 35) Then
                For j0 As Integer = 54 To 71
                    PutTeki1_1_V18_108_En_L_Val1_0_0(Kazu0, j0)
                Next
            End If
            If (ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 50) Then
                For j0 As Integer = 72 To 89
                    PutTeki1_1_V18_108_En_L_Val1_0_0(Kazu0, j0)
                Next
            End If
            If (ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 55) Then
                For j0 As Integer = 90 To 107
                    PutTeki1_1_V18_108_En_L_Val1_0_0(Kazu0, j0)
                Next
            End If
            ' Both branches reset at 200, so the counter runs from 1 to 199 and drops to 0 on the
            ' 200th call. The six rings repeat every 200 calls, fired in pairs 5 calls apart with
            ' 15 calls between pairs.
            If (Kazu0 = 54 Or Kazu0 = 55) Then
                If (ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) >= 200) Then
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 0
                End If
            Else
                If (ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) >= 200) Then
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

End Class
