' Advances, collision-tests and draws one family of moving sprites, and resets and spawns a second
' family, all held in form-level 2D arrays indexed by row i0 and slot i1. A slot is live only
' while its active flag is 1. PutTeki1_1_V36_Val0_0_0 sets a free slot's start point, heading and
' speed and marks it active, and InitTeki1_1_V36_Val0_0_0 returns every slot to an inactive parked
' state. MoveTeki1_1_GZ_B_V2_Val1_0_0 steps each active slot by its heading, parks it once it
' leaves the play area, and sets ch_Jiki1_1_BonBon when it overlaps the player box.
' DrawTeki1_1_GZ_B_V2_Val1_0_0 renders the same rows the mover steers, and m_Back_No selects the
' rows, headings and offsets in every method.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Per-frame update for every active slot. The drt array counts frames, and depending on
    ''' m_Back_No, i0 and i1 it switches the heading dr between fixed radian angles. Position then
    ''' advances by dx*cos(dr) and dy*sin(dr), so a slot in a row with no steering case keeps its
    ''' last heading.
    ''' </summary>
    Private Sub MoveTeki1_1_GZ_B_V2_Val1_0_0()

        Dim i0, i1 As Integer

        For i0 = 0 To ch_Teki1_1_MAX
            For i1 = 0 To ch_Teki1_1_GZ_B_V2_Val1_0_0_MAX
                ' Inactive slots are skipped entirely, so their parked position, zero speed and
                ' timer stay as they were left.
                If ch_Teki1_1_GZ_B_V2_Val1_0_0_active(i0, i1) = 1 Then

                    If m_Back_No = 1 Then
                        ' Only rows 34 to 36 are steered under m_Back_No 1, and the timer
                        ' increments before the bands are tested, so the first steered frame sees
                        ' drt = 1.
                        If i0 >= 34 And i0 <= 36 Then
                            ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) += 1
                            If i1 >= 0 And i1 <= 19 Then
                                ' Slots 0 to 19 head at 4.1015 rad, which is 235 degrees, for
                                ' frames 1 to 20.
                                If ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) >= 1 And ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) <= 20 Then ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(i0, i1) = 4.101523742186674#
                                ' From frame 21 the heading is 1.3963 rad, which is 80 degrees,
                                ' giving cos about 0.17 and sin about 0.98, so y grows far faster
                                ' than x.
                                If ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) >= 21 And ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) <= 200 Then ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(i0, i1) = 1.3962634015954636#
                                ' This test comes after the band assignment, so frame 200 still
                                ' gets the 80 degree heading, and the reset to 21 keeps the timer
                                ' in the second band for good. The first heading is therefore used
                                ' only once per activation.
                                If ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) >= 200 Then ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) = 21
                            End If
                            If i1 >= 20 And i1 <= 39 Then
                                ' Slots 20 to 39 repeat the same two-phase timing with 305 degrees
                                ' and then 100 degrees, roughly mirroring slots 0 to 19 across the
                                ' vertical axis.
                                If ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) >= 1 And ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) <= 20 Then ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(i0, i1) = 5.323254218582705#
                                If ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) >= 21 And ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) <= 200 Then ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(i0, i1) = 1.7453292519943295#
                                If ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) >= 200 Then ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) = 21
                            End If
                        End If
                    End If

                    If m_Back_No = 2 Then
                        ' Under m_Back_No 2 only rows 16 to 19 are steered, with five timed bands
                        ' instead of two.
                        If i0 >= 16 And i0 <= 19 Then
                            ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) += 1
                            If i1 >= 0 And i1 <= 19 Then
                                ' For slots 0 to 19 the bands run 225, 135, 45 and 135 degrees,
                                ' then 80 degrees for frames 61 to 300.
                                If ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) >= 1 And ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) <= 10 Then ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(i0, i1) = 3.9269908169872414#
                                If ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) >= 11 And ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) <= 20 Then ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(i0, i1) = 2.356194490192345#
                                If ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) >= 21 And ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) <= 40 Then ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(i0, i1) = 0.7853981633974483#
                                If ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) >= 41 And ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) <= 60 Then ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(i0, i1) = 2.356194490192345#
                                If ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) >= 61 And ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) <= 300 Then ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(i0, i1) = 1.3962634015954636#
                                ' Reaching 300 sets the timer to 41, so the next frame counts 42.
                                ' After the first pass the slot alternates between the 135 degree
                                ' band (frames 42 to 60) and the 80 degree band, and never
                                ' revisits frames 1 to 40.
                                If ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) >= 300 Then ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) = 41
                            End If
                            If i1 >= 20 And i1 <= 39 Then
                                ' Slots 20 to 39 use 315, 45, 135 and 45 degrees, then 100
                                ' degrees, with the same band limits and loop back to 41.
                                If ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) >= 1 And ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) <= 10 Then ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(i0, i1) = 5.497787143782138#
                                If ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) >= 11 And ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) <= 20 Then ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(i0, i1) = 0.7853981633974483#
                                If ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) >= 21 And ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) <= 40 Then ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(i0, i1) = 2.356194490192345#
                                If ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) >= 41 And ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) <= 60 Then ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(i0, i1) = 0.7853981633974483#
                                If ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) >= 61 And ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) <= 300 Then ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(i0, i1) = 1.7453292519943295#
                                If ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) >= 300 Then ch_Teki1_1_GZ_B_V2_Val1_0_0_drt(i0, i1) = 41
                            End If
                        End If
                    End If

                    ' dx scales the cosine term and dy the sine term separately. With dx = dy = 3
                    ' and dr = 0.7854 (45 degrees), each axis moves about 2.12 per frame.
                    ch_Teki1_1_GZ_B_V2_Val1_0_0_x(i0, i1) += ch_Teki1_1_GZ_B_V2_Val1_0_0_dx(i0, i1) * Math.Cos(ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(i0, i1))
                    ch_Teki1_1_GZ_B_V2_Val1_0_0_y(i0, i1) += ch_Teki1_1_GZ_B_V2_Val1_0_0_dy(i0, i1) * Math.Sin(ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(i0, i1))

                    ' The bounds are wider than the area drawn: 130 beyond each horizontal edge
                    ' and 60 beyond each vertical edge, with both horizontal limits shifted by WG.
                    If ch_Teki1_1_GZ_B_V2_Val1_0_0_x(i0, i1) <= -130 + WG _
                    Or ch_Teki1_1_GZ_B_V2_Val1_0_0_x(i0, i1) >= B270 + WG + 130 _
                    Or ch_Teki1_1_GZ_B_V2_Val1_0_0_y(i0, i1) <= -60 _
                    Or ch_Teki1_1_GZ_B_V2_Val1_0_0_y(i0, i1) >= B480 + 60 Then
                        ' The slot is parked at the same far-right point that the V36 Init uses.
                        ' Speed is zeroed and the flag is cleared, so later frames skip the slot
                        ' until it is spawned again.
                        ch_Teki1_1_GZ_B_V2_Val1_0_0_x(i0, i1) = B270 + 2550
                        ch_Teki1_1_GZ_B_V2_Val1_0_0_y(i0, i1) = (B480 - 10) / 2
                        ch_Teki1_1_GZ_B_V2_Val1_0_0_dx(i0, i1) = 0
                        ch_Teki1_1_GZ_B_V2_Val1_0_0_dy(i0, i1) = 0
                        ch_Teki1_1_GZ_B_V2_Val1_0_0_active(i0, i1) = 0
                    End If

                    ' Only slots with positive x are tested, so anything at or left of the left
                    ' edge cannot hit.
                    If ch_Teki1_1_GZ_B_V2_Val1_0_0_x(i0, i1) > 0 Then
                        ' The test runs while ch_Jiki1_1_Active is 1, or while ch_Jiki1_1_BonBon
                        ' is still 0.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box spans x from Px+20 to Px+50 and y from Py+30 to Py+70,
                            ' inclusive. For example, with Px = 100 and Py = 200, a point at (130,
                            ' 250) sets the flag.
                            If ch_Teki1_1_GZ_B_V2_Val1_0_0_x(i0, i1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_GZ_B_V2_Val1_0_0_x(i0, i1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_GZ_B_V2_Val1_0_0_y(i0, i1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_GZ_B_V2_Val1_0_0_y(i0, i1) <= ch_Jiki1_1_Py + 70 Then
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
    ''' Draws each active slot of the rows that the mover steers onto CanvasWork, each rotated about
    ''' its own x, y by its current heading. A separate Graphics object and matrix are created and
    ''' disposed per sprite, so one sprite's transform never carries over to the next.
    ''' </summary>
    Private Sub DrawTeki1_1_GZ_B_V2_Val1_0_0(ByVal CanvasWork As Bitmap)

        Dim gr1, gr2 As Graphics

        Dim i0, i1 As Integer

        ' Only rows 34 to 36 exist on screen under m_Back_No 1, matching the rows the mover steers
        ' for that case.
        If m_Back_No = 1 Then
            For i0 = 34 To 36
                For i1 = 0 To ch_Teki1_1_GZ_B_V2_Val1_0_0_MAX
                    If ch_Teki1_1_GZ_B_V2_Val1_0_0_active(i0, i1) = 1 Then
                        Dim mtrxObj As Drawing2D.Matrix = New Drawing2D.Matrix()
                        ' The radians are converted to degrees, 90 is subtracted, and CInt rounds
                        ' the result to a whole degree. For example, dr = 1.3963 (80 degrees)
                        ' rotates the sprite by -10 degrees about its centre.
                        mtrxObj.RotateAt(CInt(-90 + ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(i0, i1) * 180 / Math.PI), New Point(ch_Teki1_1_GZ_B_V2_Val1_0_0_x(i0, i1), ch_Teki1_1_GZ_B_V2_Val1_0_0_y(i0, i1)))
                        gr1 = Graphics.FromImage(CanvasWork)
                        gr1.Transform = mtrxObj
                        ' The 14 by 42 destination rectangle is offset by half its width and
                        ' height, so x, y is the sprite's centre and also its rotation pivot.
                        If i0 >= 34 And i0 <= 36 Then gr1.DrawImage(PicSt1_Bzak0_3_Val02.Image, New Rectangle(New Point(ch_Teki1_1_GZ_B_V2_Val1_0_0_x(i0, i1) - 7, ch_Teki1_1_GZ_B_V2_Val1_0_0_y(i0, i1) - 21), New Size(14, 42)), New Rectangle(0, 0, 14, 42), GraphicsUnit.Pixel)
                        ' The Graphics and matrix are released after every sprite, so the next
                        ' sprite starts from a fresh untransformed drawing surface.
                        gr1.Dispose()
                        mtrxObj.Dispose()
                    End If
                Next
            Next
        End If

        ' Under m_Back_No 2 rows 16 to 19 are drawn with a 20 by 48 image, again centred on x, y
        ' by offsets of 10 and 24.
        If m_Back_No = 2 Then
            For i0 = 16 To 19
                For i1 = 0 To ch_Teki1_1_GZ_B_V2_Val1_0_0_MAX
                    If ch_Teki1_1_GZ_B_V2_Val1_0_0_active(i0, i1) = 1 Then
                        Dim mtrxObj As Drawing2D.Matrix = New Drawing2D.Matrix()
                        mtrxObj.RotateAt(CInt(-90 + ch_Teki1_1_GZ_B_V2_Val1_0_0_dr(i0, i1) * 180 / Math.PI), New Point(ch_Teki1_1_GZ_B_V2_Val1_0_0_x(i0, i1), ch_Teki1_1_GZ_B_V2_Val1_0_0_y(i0, i1)))
                        gr2 = Graphics.FromImage(CanvasWork)
                        gr2.Transform = mtrxObj
                        If i0 >= 16 And i0 <= 19 Then gr2.DrawImage(PicSt2_Bzak0_2_Val03.Image, New Rectangle(New Point(ch_Teki1_1_GZ_B_V2_Val1_0_0_x(i0, i1) - 10, ch_Teki1_1_GZ_B_V2_Val1_0_0_y(i0, i1) - 24), New Size(20, 48)), New Rectangle(0, 0, 20, 48), GraphicsUnit.Pixel)
                        gr2.Dispose()
                        mtrxObj.Dispose()
                    End If
                Next
            Next
        End If

    End Sub

    ''' <summary>
    ''' Returns every slot of every row to its inactive state. The position used is the same parked
    ''' point that the mover uses for slots that leave the play area, so a reset slot and an expired
    ''' slot look identical to Put.
    ''' </summary>
    Private Sub InitTeki1_1_V36_Val0_0_0()

        Dim i0, i1 As Integer

        For i0 = 0 To ch_Teki1_1_MAX
            For i1 = 0 To ch_Teki1_1_V36_Val0_0_0_MAX
                ' Parked far beyond the right edge at B270 + 2550 and vertically at (B480 - 10) /
                ' 2.
                ch_Teki1_1_V36_Val0_0_0_x(i0, i1) = B270 + 2550
                ch_Teki1_1_V36_Val0_0_0_y(i0, i1) = (B480 - 10) / 2

                ch_Teki1_1_V36_Val0_0_0_dx(i0, i1) = 0
                ch_Teki1_1_V36_Val0_0_0_dy(i0, i1) = 0

                ch_Teki1_1_V36_Val0_0_0_dr(i0, i1) = 0
                ch_Teki1_1_V36_Val0_0_0_drt(i0, i1) = 0

                ch_Teki1_1_V36_Val0_0_0_acnt(i0, i1) = 0
                ch_Teki1_1_V36_Val0_0_0_bonbon(i0, i1) = 0
                ch_Teki1_1_V36_Val0_0_0_bonbon_cnt(i0, i1) = 0
                ch_Teki1_1_V36_Val0_0_0_active(i0, i1) = 0
            Next
            ' The per-row counter is cleared once per row, after all of that row's slots have been
            ' reset.
            ch_Teki1_1_V36_Val0_0_0_cnt(i0) = 0
        Next

    End Sub

    ''' <summary>
    ''' Activates slot Kazu1 of row Kazu0, but only if it is currently inactive, so calling it again
    ''' on a live slot changes nothing. The start point is taken from the row's ch_Teki1_1_Px and
    ''' ch_Teki1_1_Py plus an offset chosen by m_Back_No and the row range. A row or m_Back_No with
    ''' no matching case keeps its previous position and heading but is still activated.
    ''' </summary>
    Private Sub PutTeki1_1_V36_Val0_0_0(ByVal Kazu0 As Integer, Kazu1 As Integer)

        If ch_Teki1_1_V36_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No = 1 Then
                If Kazu0 >= 28 And Kazu0 <= 33 Then
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 35
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 7
                    ' The heading is 270 degrees minus 10 degrees per slot, so slots 0 to 35 fan
                    ' through a full circle. For example, slot 9 gets 270 - 90 = 180 degrees,
                    ' which is pi radians.
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 90 * 3 * Math.PI / 180 - (10 * Kazu1) * Math.PI / 180
                End If
                If Kazu0 >= 43 And Kazu0 <= 47 Then
                    ' The spawn x is pulled left in proportion to the row's ch_Teki1_1_Rt1_2,
                    ' Rt1_3 and Rt1_4 values. The y offset sums to a fixed +6.
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0) - 4.3 * ch_Teki1_1_Rt1_4(Kazu0) + 12
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 40 - 94 + 182
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 90 * 3 * Math.PI / 180 - (10 * Kazu1) * Math.PI / 180
                End If
                ' Row 56 has its own fixed offset in each m_Back_No case, and the value differs
                ' from case to case.
                If Kazu0 = 56 Then
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 122
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 177
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 90 * 3 * Math.PI / 180 - (10 * Kazu1) * Math.PI / 180
                End If
            End If

            If m_Back_No = 2 Then
                If Kazu0 >= 0 And Kazu0 <= 3 Then
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 38
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 36
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 90 * 3 * Math.PI / 180 - (10 * Kazu1) * Math.PI / 180
                End If
                If Kazu0 >= 16 And Kazu0 <= 19 Then
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 40 - 29
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 44 + 98
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 90 * 3 * Math.PI / 180 - (10 * Kazu1) * Math.PI / 180
                End If
                ' Rows 28 to 33 use exactly the same offsets as rows 16 to 19 in this case.
                If Kazu0 >= 28 And Kazu0 <= 33 Then
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 40 - 29
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 44 + 98
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 90 * 3 * Math.PI / 180 - (10 * Kazu1) * Math.PI / 180
                End If
                If Kazu0 >= 40 And Kazu0 <= 42 Then
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 4.7 * ch_Teki1_1_Rt1_3(Kazu0)
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 48 - 42 - 61 + 100
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 90 * 3 * Math.PI / 180 - (10 * Kazu1) * Math.PI / 180
                End If
                If Kazu0 = 56 Then
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 89
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 183
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 90 * 3 * Math.PI / 180 - (10 * Kazu1) * Math.PI / 180
                End If
            End If

            If m_Back_No = 3 Then
                ' And binds tighter than Or, so this matches rows 0 to 9 or rows 26 to 38.
                If Kazu0 >= 0 And Kazu0 <= 9 Or Kazu0 >= 26 And Kazu0 <= 38 Then
                    ' The spawn point lies on a radius-40 circle around (Px+15, Py+15) at 180 +
                    ' 1.5*Rt1_10 degrees. For example, Rt1_10 = 60 gives 270 degrees, which places
                    ' the point 40 above the centre.
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 40 * Math.Cos((180 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 40 * Math.Sin((180 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ' The fan is rotated by the same 1.5*Rt1_10 degrees as the spawn point. With
                    ' Rt1_10 = 60, slot 0 heads at 90 + 90 = 180 degrees, and each further slot
                    ' turns 10 degrees less.
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180 - (10 * Kazu1) * Math.PI / 180
                End If
                If Kazu0 >= 10 And Kazu0 <= 25 Then
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - ch_Teki1_1_Rt1_2(Kazu0) - 3.8 * ch_Teki1_1_Rt1_3(Kazu0) + 40 - 25
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 27 - 43 + 112
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 90 * 3 * Math.PI / 180 - (10 * Kazu1) * Math.PI / 180
                End If
                If Kazu0 >= 40 And Kazu0 <= 45 Then
                    ' Rows 40 to 45 use the same rotating placement on a radius-100 circle.
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 100 * Math.Cos((180 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 100 * Math.Sin((180 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180 - (10 * Kazu1) * Math.PI / 180
                End If
                If Kazu0 = 56 Then
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 168
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 233
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 90 * 3 * Math.PI / 180 - (10 * Kazu1) * Math.PI / 180
                End If
            End If

            If m_Back_No = 4 Then
                If Kazu0 >= 0 And Kazu0 <= 3 Then
                    ' Under m_Back_No 4 some rows rotate by ch_Teki1_1_Mr1_1 directly instead of
                    ' by 1.5*Rt1_10.
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 40 * Math.Cos((180 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 40 * Math.Sin((180 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = (90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180 - (10 * Kazu1) * Math.PI / 180
                End If
                If Kazu0 >= 4 And Kazu0 <= 9 Then
                    ' Rows 4 to 9 subtract the rotation, so their spawn point and fan turn the
                    ' opposite way from rows 10 to 12.
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 40 * Math.Cos((180 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 40 * Math.Sin((180 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180 - (10 * Kazu1) * Math.PI / 180
                End If
                If Kazu0 >= 16 And Kazu0 <= 27 Then
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 40 * Math.Cos((180 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 40 * Math.Sin((180 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    ' The per-slot step is added here, so this fan runs counter to the other
                    ' cases. For example, with Mr1_1 = 0, slot 1 heads at 100 degrees rather than
                    ' 80.
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = (90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180 + (10 * Kazu1) * Math.PI / 180
                End If
                If Kazu0 >= 28 And Kazu0 <= 31 Then
                    ' The spawn y offset sums to -106, and x moves left in proportion to Rt1_2 and
                    ' Rt1_3.
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 - 80 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 10
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 48 - 26 - 20 - 118 + 106
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 90 * 3 * Math.PI / 180 - (10 * Kazu1) * Math.PI / 180
                End If
                If Kazu0 >= 10 And Kazu0 <= 12 Then
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 40 * Math.Cos((180 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 40 * Math.Sin((180 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180 - (10 * Kazu1) * Math.PI / 180
                End If
                If Kazu0 = 56 Then
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 171
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 233
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 90 * 3 * Math.PI / 180 - (10 * Kazu1) * Math.PI / 180
                End If
            End If

            If m_Back_No = 5 Then
                If Kazu0 >= 13 And Kazu0 <= 15 Then
                    ' The constant part of the spawn x offset sums to -187, before the 1.6*Rt1_2
                    ' term.
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 105 - 120 - 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 120 - 82
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 3 + 80
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 90 * 3 * Math.PI / 180 - (10 * Kazu1) * Math.PI / 180
                End If
                If Kazu0 >= 16 And Kazu0 <= 19 Then
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 35
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 90 * 3 * Math.PI / 180 - (10 * Kazu1) * Math.PI / 180
                End If
                If Kazu0 = 56 Then
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 121
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 279
                    If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 90 * 3 * Math.PI / 180 - (10 * Kazu1) * Math.PI / 180
                End If
            End If

            ' Only slots 0 to 35 get speed 15 on both axes. Higher slots keep whatever speed they
            ' already held, which is 0 after Init.
            If Kazu1 >= 0 And Kazu1 <= 35 Then
                ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 15
                ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 15
            End If
            ' The frame timer and the per-slot counters restart from 0 on every spawn, so no
            ' timing state survives from a slot's previous use.
            ch_Teki1_1_V36_Val0_0_0_drt(Kazu0, Kazu1) = 0

            ch_Teki1_1_V36_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' The active flag is set last, after all the other fields of the slot have been
            ' written.
            ch_Teki1_1_V36_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If

    End Sub

End Class
