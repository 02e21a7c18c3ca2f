' Spawns, moves, tests and draws two families of enemy shots kept in slot arrays on Form1, indexed
' first by enemy number (Kazu0) and then by shot slot (Kazu1). For each enemy, a Set routine
' advances a per-enemy counter and, at fixed counter values, calls Put to activate groups of slots
' placed relative to that enemy's Px/Py and, for some enemies, its Rt1 values. Which enemies fire,
' and where their shots start, depends on the stage number m_Back_No. Move steps every active C_V7
' shot along its heading, parks shots that leave the play area and sets the player's BonBon flag
' on a hit, while Draw paints active C_V7 shots turned to their heading. The GZ_V2 family has an
' Init that parks and clears every slot, and its Put and Set follow the same active-flag and
' counter pattern.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Activates one C_V7 shot slot for enemy Kazu0; only stage 5 with enemies 30 to 35 gets a
    ''' start position, speed and heading here.
    ''' </summary>
    Private Sub PutTeki1_1_C_V7_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' A slot that is already active is left untouched, so repeated calls for a shot still in
        ' flight do nothing.
        If ch_Teki1_1_C_V7_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 5 Then
                ' Enemies 30 to 32 spread their fan by +1.5 degrees per Rt1_10 unit, and enemies
                ' 33 to 35 below use -1.5, mirroring it.
                If Kazu0 >= 30 And Kazu0 <= 32 Then
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V7_Val0_0_0_MAX Then
                        ' The start point sits 210 pixels from (Px + 15, Py + 41) along the base
                        ' angle; with Rt1_10 = 0 the angle is 90 degrees, cos is 0 and sin is 1,
                        ' giving x = Px + 15 and y = Py + 251.
                        ch_Teki1_1_C_V7_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 9 + 24 + 210 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V7_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 55 + 96 + 210 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V7_Val0_0_0_MAX Then
                        ' Speed is 14 pixels per Move call along the heading, since Move
                        ' multiplies dx by cos and dy by sin of dr.
                        ch_Teki1_1_C_V7_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_C_V7_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    ' Each block of 20 slots gets its own heading, so one spawn call across seven
                    ' blocks fans shots at 90, 82, 98, 74, 106, 58 and 122 degrees before the
                    ' Rt1_10 offset.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V7_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V7_Val0_0_0_dr(Kazu0, Kazu1) = (82 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_C_V7_Val0_0_0_dr(Kazu0, Kazu1) = (98 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_C_V7_Val0_0_0_dr(Kazu0, Kazu1) = (74 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        ch_Teki1_1_C_V7_Val0_0_0_dr(Kazu0, Kazu1) = (106 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 100 And Kazu1 <= 119 Then
                        ch_Teki1_1_C_V7_Val0_0_0_dr(Kazu0, Kazu1) = (58 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    ' The last block runs from 120 up to the slot bound rather than to 139, so any
                    ' slots past 139 also take the 122 degree heading.
                    If Kazu1 >= 120 And Kazu1 <= ch_Teki1_1_C_V7_Val0_0_0_MAX Then
                        ch_Teki1_1_C_V7_Val0_0_0_dr(Kazu0, Kazu1) = (122 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
                ' Mirror of the 30 to 32 branch: every heading turns the other way as Rt1_10
                ' grows.
                If Kazu0 >= 33 And Kazu0 <= 35 Then
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V7_Val0_0_0_MAX Then
                        ' With Rt1_10 = 10 the angle is 90 - 15 = 75 degrees, so x is about Px +
                        ' 15 + 54 and y about Py + 41 + 203.
                        ch_Teki1_1_C_V7_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 9 + 24 + 210 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V7_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 55 + 96 + 210 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V7_Val0_0_0_MAX Then
                        ch_Teki1_1_C_V7_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_C_V7_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V7_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V7_Val0_0_0_dr(Kazu0, Kazu1) = (82 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_C_V7_Val0_0_0_dr(Kazu0, Kazu1) = (98 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_C_V7_Val0_0_0_dr(Kazu0, Kazu1) = (74 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        ch_Teki1_1_C_V7_Val0_0_0_dr(Kazu0, Kazu1) = (106 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 100 And Kazu1 <= 119 Then
                        ch_Teki1_1_C_V7_Val0_0_0_dr(Kazu0, Kazu1) = (58 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 120 And Kazu1 <= ch_Teki1_1_C_V7_Val0_0_0_MAX Then
                        ch_Teki1_1_C_V7_Val0_0_0_dr(Kazu0, Kazu1) = (122 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
            End If

            ' The reset below runs for any inactive slot, whether or not a stage branch above set
            ' its position, speed and heading.
            ch_Teki1_1_C_V7_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V7_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V7_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V7_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V7_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting active last marks the slot as in flight, so Move and Draw pick it up and
            ' later Put calls skip it.
            ch_Teki1_1_C_V7_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' At counter value 5 * i, launches slot i in each of the seven 20-slot blocks, one shot per
    ''' fan direction.
    ''' </summary>
    Private Sub SetPtn2Teki1_1_C_V7_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V7_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V7_Val0_0_0(Kazu0, i)
            PutTeki1_1_C_V7_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_C_V7_Val0_0_0(Kazu0, 40 + i)
            PutTeki1_1_C_V7_Val0_0_0(Kazu0, 60 + i)
            PutTeki1_1_C_V7_Val0_0_0(Kazu0, 80 + i)
            PutTeki1_1_C_V7_Val0_0_0(Kazu0, 100 + i)
            PutTeki1_1_C_V7_Val0_0_0(Kazu0, 120 + i)
        End If
    End Sub

    ''' <summary>
    ''' Called once per tick for an enemy; the counter is raised before the checks, so after it
    ''' wraps to 0 the next value tested is 1.
    ''' </summary>
    Private Sub SetTeki1_1_C_V7_Val0_0_0(ByVal Kazu0 As Integer)
        ch_Teki1_1_C_V7_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 5 Then
            If Kazu0 >= 30 And Kazu0 <= 35 Then
                Dim i As Integer

                ' Counter values 5, 10, ..., 95 match i = 1 through 19 in turn, so a volley of
                ' seven shots fires every fifth call.
                For i = 0 To 19
                    SetPtn2Teki1_1_C_V7_Val0_0_0(Kazu0, i)
                Next i

                ' Wrapping at 95 restarts the cycle, so the same slots are offered again about
                ' every 95 calls; slots still flying are skipped by Put.
                If ch_Teki1_1_C_V7_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V7_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Advances every active C_V7 shot of every enemy, not just stage 5 ones, then checks bounds
    ''' and the player hit box.
    ''' </summary>
    Private Sub MoveTeki1_1_C_V7_Val0_0_0()
        Dim Kazu0 As Integer
        Dim Kazu1 As Integer

        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To ch_Teki1_1_C_V7_Val0_0_0_MAX
                If ch_Teki1_1_C_V7_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                    ' Heading dr is in radians; for dr = 90 degrees the shot moves 0 in x and 14
                    ' in y per call.
                    ch_Teki1_1_C_V7_Val0_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_C_V7_Val0_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_C_V7_Val0_0_0_dr(Kazu0, Kazu1))
                    ch_Teki1_1_C_V7_Val0_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_C_V7_Val0_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_C_V7_Val0_0_0_dr(Kazu0, Kazu1))
                    ' The play area is padded 60 pixels on each side, with WG shifting the
                    ' horizontal limits and B270 and B480 giving its width and height.
                    If ch_Teki1_1_C_V7_Val0_0_0_x(Kazu0, Kazu1) <= -60 + WG Or ch_Teki1_1_C_V7_Val0_0_0_x(Kazu0, Kazu1) >= B270 + WG + 60 Or ch_Teki1_1_C_V7_Val0_0_0_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_C_V7_Val0_0_0_y(Kazu0, Kazu1) >= B480 + 60 Then
                        ' Parking moves the shot far right of the play area with zero speed and
                        ' clears active, matching the Init state so Put can reuse the slot.
                        ch_Teki1_1_C_V7_Val0_0_0_x(Kazu0, Kazu1) = B270 + 2550
                        ch_Teki1_1_C_V7_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                        ch_Teki1_1_C_V7_Val0_0_0_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_C_V7_Val0_0_0_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_C_V7_Val0_0_0_active(Kazu0, Kazu1) = 0
                    End If
                    ' The hit test runs in the same pass even for a shot parked just above, using
                    ' its parked position.
                    If ch_Teki1_1_C_V7_Val0_0_0_x(Kazu0, Kazu1) > 0 Then
                        ' Tests the hit when the player is active or not already in its BonBon
                        ' state.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' Player hit box spans Px + 20 to Px + 50 across and Py + 30 to Py +
                            ' 70 down; a shot point inside it sets BonBon to 1.
                            If ch_Teki1_1_C_V7_Val0_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V7_Val0_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_V7_Val0_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V7_Val0_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then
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
    ''' Paints each active, non-exploding C_V7 shot for stage 5 enemies 30 to 35 onto CanvasWork.
    ''' </summary>
    Private Sub DrawTeki1_1_C_V7_Val0_0_0(ByVal CanvasWork As Bitmap)
        Dim Kazu0 As Integer
        Dim Kazu1 As Integer

        If m_Back_No = 5 Then
            For Kazu0 = 30 To 35
                For Kazu1 = 0 To ch_Teki1_1_C_V7_Val0_0_0_MAX
                    If ch_Teki1_1_C_V7_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_C_V7_Val0_0_0_bonbon(Kazu0, Kazu1) = 0 Then
                            Dim g0 As Graphics
                            ' A new Matrix and Graphics are made for each shot so one shot's
                            ' rotation never carries over to the next; both are disposed after the
                            ' draw.
                            Dim mt10 As New System.Drawing.Drawing2D.Matrix

                            ' The sprite points down at rest, so 90 is taken off the heading in
                            ' degrees; dr = 90 degrees gives 0 rotation and dr = 82 gives -8. CInt
                            ' rounds to whole degrees.
                            mt10.RotateAt(CInt(-90 + ch_Teki1_1_C_V7_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_C_V7_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_C_V7_Val0_0_0_y(Kazu0, Kazu1)))

                            g0 = Graphics.FromImage(CanvasWork)
                            g0.Transform = mt10
                            ' The 18 by 50 pixel source is drawn centred on the shot point by
                            ' offsetting 9 and 25, which is the same point the matrix rotates
                            ' about.
                            g0.DrawImage(PicSt5_Tzak2_Sfs1_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V7_Val0_0_0_x(Kazu0, Kazu1) - 9, ch_Teki1_1_C_V7_Val0_0_0_y(Kazu0, Kazu1) - 25), New Size(18, 50)), New Rectangle(New Point(0, 0), New Size(18, 50)), GraphicsUnit.Pixel)
                            g0.Dispose()
                            mt10.Dispose()
                        End If
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Parks every GZ_V2 slot at the same off-screen spot Move uses for the C_V7 family, with zero
    ''' speed, and zeroes each enemy's counter, so Set starts a fresh cycle.
    ''' </summary>
    Private Sub InitTeki1_1_GZ_V2_Val0_0_0()
        Dim Kazu0 As Integer
        Dim Kazu1 As Integer

        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To ch_Teki1_1_GZ_V2_Val0_0_0_MAX
                ch_Teki1_1_GZ_V2_Val0_0_0_x(Kazu0, Kazu1) = B270 + 2550
                ch_Teki1_1_GZ_V2_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                ch_Teki1_1_GZ_V2_Val0_0_0_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_GZ_V2_Val0_0_0_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_GZ_V2_Val0_0_0_dr(Kazu0, Kazu1) = 0
                ch_Teki1_1_GZ_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_GZ_V2_Val0_0_0_acnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_GZ_V2_Val0_0_0_stf(Kazu0, Kazu1) = 0
                ch_Teki1_1_GZ_V2_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_GZ_V2_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_GZ_V2_Val0_0_0_active(Kazu0, Kazu1) = 0
            Next
            ch_Teki1_1_GZ_V2_Val0_0_0_cnt(Kazu0) = 0
        Next
    End Sub

    ''' <summary>
    ''' Activates one GZ_V2 slot; slots 0 to 19 form one column of shots and 20 to 39 a second, each
    ''' pair placed symmetrically about Px + 15 except for stage 1 enemies 43 to 47.
    ''' </summary>
    Private Sub PutTeki1_1_GZ_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_GZ_V2_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                ' Stage 1, enemies 34 to 36: columns at Px + 15 minus or plus (0.7 * Rt1_2 + 4.4 *
                ' Rt1_3), both at Py + 33 + 4 * Rt1_4.
                If Kazu0 >= 34 And Kazu0 <= 36 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_GZ_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 21 - 36 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 4.4 * ch_Teki1_1_Rt1_3(Kazu0) + 72
                        ch_Teki1_1_GZ_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(Kazu0) + 175
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_GZ_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 21 + 36 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 4.4 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_GZ_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(Kazu0) + 175
                    End If
                End If

                ' Both blocks use the same formula here, so the two columns coincide at Px - 25
                ' less the Rt1 terms, with y = Py + 182.
                If Kazu0 >= 43 And Kazu0 <= 47 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_GZ_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0) - 4.3 * ch_Teki1_1_Rt1_4(Kazu0) + 25 + 15
                        ch_Teki1_1_GZ_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 40 - 94 + 158 + 200
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_GZ_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0) - 4.3 * ch_Teki1_1_Rt1_4(Kazu0) + 25 + 15
                        ch_Teki1_1_GZ_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 40 - 94 + 158 + 200
                    End If
                End If
            End If

            If m_Back_No = 2 Then
                ' Stage 2, enemies 0 to 7: columns at Px - 16 and Px + 46, that is 31 either side
                ' of Px + 15, both at Py + 55.
                If Kazu0 >= 0 And Kazu0 <= 7 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_GZ_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 31
                        ch_Teki1_1_GZ_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 55
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_GZ_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 31
                        ch_Teki1_1_GZ_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 55
                    End If
                End If

                ' Columns at Px - 10 - 0.5 * Rt1_2 and Px + 40 + 0.5 * Rt1_2, with y = Py + 64 +
                ' 2.5 * Rt1_3; enemies 43 to 46 below use the same layout.
                If Kazu0 >= 16 And Kazu0 <= 19 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_GZ_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_GZ_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 54 - 25 + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_GZ_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_GZ_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 54 - 25 + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                    End If
                End If

                ' Columns at Px - 25 and Px + 55, each pushed outward by 1.4 * Rt1_2 + 4.5 *
                ' Rt1_3, both at Py + 65; stage 3 enemies 20 to 25 follow the same layout with
                ' weights 1 and 3.8.
                If Kazu0 >= 28 And Kazu0 <= 33 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_GZ_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_GZ_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 44 + 160
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_GZ_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_GZ_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 44 + 160
                    End If
                End If

                If Kazu0 >= 43 And Kazu0 <= 46 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_GZ_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_GZ_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 54 - 25 + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_GZ_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_GZ_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 54 - 25 + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                    End If
                End If
            End If

            If m_Back_No = 3 Then
                If Kazu0 >= 20 And Kazu0 <= 25 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_GZ_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - ch_Teki1_1_Rt1_2(Kazu0) - 3.8 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_GZ_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 27 - 43 + 160
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_GZ_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + ch_Teki1_1_Rt1_2(Kazu0) + 3.8 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_GZ_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 27 - 43 + 160
                    End If
                End If
            End If

            If m_Back_No = 5 Then
                ' Stage 5, enemies 48 to 53: fixed columns at Px - 20 and Px + 50, both at Py + 7.
                If Kazu0 >= 48 And Kazu0 <= 53 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_GZ_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20
                        ch_Teki1_1_GZ_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 32
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_GZ_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 70
                        ch_Teki1_1_GZ_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 32
                    End If
                End If
            End If

            ' Every GZ_V2 shot flies straight down at 10 pixels per step, since a heading of pi /
            ' 2 gives cos 0 and sin 1.
            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ch_Teki1_1_GZ_V2_Val0_0_0_dx(Kazu0, Kazu1) = 10
                ch_Teki1_1_GZ_V2_Val0_0_0_dy(Kazu0, Kazu1) = 10
            End If

            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ch_Teki1_1_GZ_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
            End If

            ' As in the C_V7 Put, the reset and activation run for any inactive slot, whatever
            ' branches above matched.
            ch_Teki1_1_GZ_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_GZ_V2_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_GZ_V2_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_GZ_V2_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_GZ_V2_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_GZ_V2_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Launches only slot i at counter value 5 * i.
    ''' </summary>
    Private Sub SetPtn1Teki1_1_GZ_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_GZ_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_GZ_V2_Val0_0_0(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' Launches the pair i and 20 + i at counter value 5 * i, one shot in each column; for i = 3
    ''' this fires slots 3 and 23 at count 15.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_GZ_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_GZ_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_GZ_V2_Val0_0_0(Kazu0, i)
            PutTeki1_1_GZ_V2_Val0_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' Same pair as the 5 * i pattern but at 3 * i, so pairs come every third count, for example
    ''' slots 3 and 23 at count 9.
    ''' </summary>
    Private Sub SetPtn3Teki1_1_GZ_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_GZ_V2_Val0_0_0_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_GZ_V2_Val0_0_0(Kazu0, i)
            PutTeki1_1_GZ_V2_Val0_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' Per-tick driver for one enemy's GZ_V2 fire, choosing enemies by stage with the same ranges
    ''' Put uses to place shots.
    ''' </summary>
    Private Sub SetTeki1_1_GZ_V2_Val0_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer

        ' The counter advances on every call, but wraps to 0 only inside a matching stage and
        ' enemy branch; other enemies just keep counting.
        ch_Teki1_1_GZ_V2_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then
            ' VB evaluates And before Or, so this reads as two separate ranges, 34 to 36 or 43 to
            ' 47.
            If Kazu0 >= 34 And Kazu0 <= 36 Or Kazu0 >= 43 And Kazu0 <= 47 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_GZ_V2_Val0_0_0(Kazu0, i)
                Next i

                If ch_Teki1_1_GZ_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_GZ_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 2 Then
            ' Four enemy ranges fire in stage 2, each matching a placement branch in Put.
            If Kazu0 >= 0 And Kazu0 <= 7 Or Kazu0 >= 16 And Kazu0 <= 19 Or Kazu0 >= 28 And Kazu0 <= 33 Or Kazu0 >= 43 And Kazu0 <= 46 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_GZ_V2_Val0_0_0(Kazu0, i)
                Next i

                If ch_Teki1_1_GZ_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_GZ_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 3 Then
            If Kazu0 >= 20 And Kazu0 <= 25 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_GZ_V2_Val0_0_0(Kazu0, i)
                Next i

                If ch_Teki1_1_GZ_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_GZ_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        ' Stage 5 enemies 48 to 53 fire column pairs on counts 5 to 95, then the counter wraps and
        ' the cycle repeats.
        If m_Back_No = 5 Then
            If Kazu0 >= 48 And Kazu0 <= 53 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_GZ_V2_Val0_0_0(Kazu0, i)
                Next i

                If ch_Teki1_1_GZ_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_GZ_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

End Class
