' Steers, moves, hit-tests and draws a set of sprites held in two-dimensional arrays indexed by an
' owner number and a slot number, and resets a second, similar set of arrays. Each frame
' MoveTeki1_1_CLR_V10_Val0_0_0 advances every active slot along its heading. It also parks and
' deactivates slots that leave the field, and raises the player's hit flag on contact.
' DrawTeki1_1_CLR_V10_Val0_0_0 then paints the active slots, whose bonbon flag is 0, for the
' owners that the current m_Back_No selects, rotating each by the heading that Move left in the
' shared dr array. InitTeki1_1_C_V7_Val0_0_0 touches only the C_V7 arrays, putting each slot into
' the same parked, inactive state that Move uses when a slot leaves the field.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Const ch_Jiki1_1_Shot1_1_MAX As Integer = 179

    ''' <summary>
    ''' Inclusive upper bound of the slot index for the C_V7 arrays; the initializer loops 0 to 139,
    ''' so each owner has 140 slots.
    ''' </summary>
    Const ch_Teki1_1_C_V7_Val0_0_0_MAX As Integer = 139

    ''' <summary>
    ''' Inclusive upper bound of the slot index in the CLR_V10 arrays, giving 200 slots per owner (0
    ''' to 199), which Move splits into ten groups of 20 that each get their own start heading and
    ''' turn direction.
    ''' </summary>
    Const ch_Teki1_1_CLR_V10_Val0_0_0_MAX As Integer = 199

    ''' <summary>
    ''' Runs one frame for every active CLR_V10 slot of every owner 0 to ch_Teki1_1_MAX: optional
    ''' steering, then motion, then the off-field reset, then the player hit test. Steering comes
    ''' before motion so a heading change takes effect in the same frame. Slots whose active flag is
    ''' not 1 are skipped and left untouched.
    ''' </summary>
    Private Sub MoveTeki1_1_CLR_V10_Val0_0_0()
        For Num As Integer = 0 To ch_Teki1_1_MAX
            For Num1 As Integer = 0 To ch_Teki1_1_CLR_V10_Val0_0_0_MAX
                If ch_Teki1_1_CLR_V10_Val0_0_0_active(Num, Num1) = 1 Then
                    ' Only owner 56 on stages 1, 3 and 4, and owners 43 to 46 plus 56 on stage 2,
                    ' are steered; slots of other owners keep their heading and fly straight, but
                    ' they still move, can leave the field and can hit the player below. These are
                    ' the same owners DrawTeki1_1_CLR_V10_Val0_0_0 paints for each stage.
                    If (m_Back_No = 1 And Num = 56) Or (m_Back_No = 2 And ((Num >= 43 And Num <= 46) Or Num = 56)) Or (m_Back_No = 3 And Num = 56) Or (m_Back_No = 4 And Num = 56) Then
                        'drt
                        ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) += 1
                        ' drt counts frames from 1 to 301 and then wraps: drt 1 to 3 forces the
                        ' group's start heading, 4 to 300 turn it by 1 degree per frame, and at
                        ' 301 it goes back to 0 so the next frame restarts at the start heading.
                        ' One cycle is 301 frames with 297 one-degree turns; for slots 0 to 19 the
                        ' heading is 70 degrees at drt 3, 60 at drt 13 and 70 - 297 = -227 degrees
                        ' at drt 300.
                        If Num1 >= 0 And Num1 <= 19 Then
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 3 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) = 70 * Math.PI / 180
                            End If
                            ' The 4 to 13 and 14 to 300 branches apply the same 1-degree step, so
                            ' together they give one unbroken turn from drt 4 to drt 300.
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 13 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) -= 1 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 300 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) -= 1 * Math.PI / 180
                            End If
                            ' At 301 neither turning branch has run this frame, so the heading
                            ' stays at its last value for one more move before the restart.
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 301 Then : ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) = 0 : End If
                        End If
                        ' Each following group of 20 slots repeats the same timing with a start
                        ' heading 8 degrees larger: 78 degrees here, then 86, 94 and 102 for slots
                        ' 40 to 99. All five of these first groups turn by minus 1 degree per
                        ' frame.
                        If Num1 >= 20 And Num1 <= 39 Then
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 3 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) = 78 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 13 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) -= 1 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 300 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) -= 1 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 301 Then : ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) = 0 : End If
                        End If
                        If Num1 >= 40 And Num1 <= 59 Then
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 3 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) = 86 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 13 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) -= 1 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 300 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) -= 1 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 301 Then : ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) = 0 : End If
                        End If
                        If Num1 >= 60 And Num1 <= 79 Then
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 3 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) = 94 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 13 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) -= 1 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 300 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) -= 1 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 301 Then : ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) = 0 : End If
                        End If
                        If Num1 >= 80 And Num1 <= 99 Then
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 3 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) = 102 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 13 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) -= 1 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 300 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) -= 1 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 301 Then : ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) = 0 : End If
                        End If
                        ' From slot 100 on, the groups mirror the first five: start headings run
                        ' 110, 102, 94, 86 and 78 degrees and the turn is plus 1 degree per frame.
                        ' The ten groups therefore start spread from 70 to 110 degrees and curl in
                        ' opposite directions.
                        If Num1 >= 100 And Num1 <= 119 Then
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 3 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) = 110 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 13 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) += 1 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 300 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) += 1 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 301 Then : ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) = 0 : End If
                        End If
                        If Num1 >= 120 And Num1 <= 139 Then
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 3 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) = 102 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 13 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) += 1 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 300 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) += 1 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 301 Then : ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) = 0 : End If
                        End If
                        If Num1 >= 140 And Num1 <= 159 Then
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 3 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) = 94 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 13 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) += 1 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 300 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) += 1 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 301 Then : ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) = 0 : End If
                        End If
                        If Num1 >= 160 And Num1 <= 179 Then
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 3 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) = 86 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 13 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) += 1 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 300 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) += 1 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 301 Then : ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) = 0 : End If
                        End If
                        ' The last group ends at the MAX constant instead of a literal 199, so
                        ' raising ch_Teki1_1_CLR_V10_Val0_0_0_MAX widens only this group.
                        If Num1 >= 180 And Num1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX Then
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 3 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) = 78 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 13 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) += 1 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) <= 300 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) += 1 * Math.PI / 180
                            End If
                            If ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) >= 301 Then : ch_Teki1_1_CLR_V10_Val0_0_0_drt(Num, Num1) = 0 : End If
                        End If
                    End If

                    ' Motion uses separate per-axis speeds: x grows by dx times cos(dr) and y by
                    ' dy times sin(dr), with dr in radians. With dx = dy = 4 and dr = 90 degrees,
                    ' x barely changes and y grows by 4. With equal speeds the step length equals
                    ' the speed, while unequal dx and dy stretch the path along one axis.
                    ch_Teki1_1_CLR_V10_Val0_0_0_x(Num, Num1) += ch_Teki1_1_CLR_V10_Val0_0_0_dx(Num, Num1) * Math.Cos(ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1))
                    ch_Teki1_1_CLR_V10_Val0_0_0_y(Num, Num1) += ch_Teki1_1_CLR_V10_Val0_0_0_dy(Num, Num1) * Math.Sin(ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1))

                    '範囲外の場合は、初期化
                    If ch_Teki1_1_CLR_V10_Val0_0_0_x(Num, Num1) <= -60 + WG Or ch_Teki1_1_CLR_V10_Val0_0_0_x(Num, Num1) >= B270 + WG + 60 _
                        Or ch_Teki1_1_CLR_V10_Val0_0_0_y(Num, Num1) <= -60 Or ch_Teki1_1_CLR_V10_Val0_0_0_y(Num, Num1) >= B480 + 60 Then
                        ' The field spans WG to B270 + WG across and 0 to B480 down, with a
                        ' 60-pixel margin on every side before a slot counts as gone. Such a slot
                        ' is parked at the same x and y that InitTeki1_1_C_V7_Val0_0_0 uses, its
                        ' speeds are zeroed and active is cleared, so later frames skip it until
                        ' it is made active again.
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Num, Num1) = B270 + 2550
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Num, Num1) = (B480 - 10) / 2
                        ch_Teki1_1_CLR_V10_Val0_0_0_dx(Num, Num1) = 0
                        ch_Teki1_1_CLR_V10_Val0_0_0_dy(Num, Num1) = 0
                        ch_Teki1_1_CLR_V10_Val0_0_0_active(Num, Num1) = 0
                    End If

                    ' The hit test runs in the same pass as the move, on the position left after
                    ' the move and any reset above, and only for x greater than 0.
                    If ch_Teki1_1_CLR_V10_Val0_0_0_x(Num, Num1) > 0 Then
                        '自機と当たり判定
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is fixed relative to the player's Px and Py, with bounds
                            ' included: x from Px + 20 to Px + 50 and y from Py + 30 to Py + 70.
                            ' With Px = 100 and Py = 200, a slot at (130, 250) hits and a slot at
                            ' (151, 250) does not.
                            If ch_Teki1_1_CLR_V10_Val0_0_0_x(Num, Num1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_CLR_V10_Val0_0_0_x(Num, Num1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_CLR_V10_Val0_0_0_y(Num, Num1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_CLR_V10_Val0_0_0_y(Num, Num1) <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the player's flag is set here; the slot stays active
                                    ' and keeps flying, and several hits in one frame still leave
                                    ' the flag at 1.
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
    ''' Paints the CLR_V10 slots for the current stage onto CanvasWork, each rotated to its heading
    ''' and centered on its position. Only stages 1 to 4 draw anything, and each uses its own owner
    ''' indexes and image. A slot is drawn only when active is 1 and its bonbon flag is 0. Calling
    ''' this after MoveTeki1_1_CLR_V10_Val0_0_0 shows this frame's positions and headings.
    ''' </summary>
    Private Sub DrawTeki1_1_CLR_V10_Val0_0_0(CanvasWork As Bitmap)

        ' Stage 1 draws only owner 56, using an 18 by 50 image centered with offsets of 9 and 25.
        If m_Back_No = 1 Then
            For Num As Integer = 56 To 56
                For Num1 As Integer = 0 To ch_Teki1_1_CLR_V10_Val0_0_0_MAX

                    If ch_Teki1_1_CLR_V10_Val0_0_0_active(Num, Num1) = 1 Then
                        If ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(Num, Num1) = 0 Then
                            Dim picBandit As Graphics
                            Dim tx As New System.Drawing.Drawing2D.Matrix

                            ' The rotation is the heading in degrees minus 90, rounded to a whole
                            ' degree by CInt and applied about the slot's own position. A heading
                            ' of 90 degrees draws the image unrotated, and a heading of 70 degrees
                            ' turns it by -20.
                            tx.RotateAt(CInt(-90 + (ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) * 180) / Math.PI), New Point(CInt(ch_Teki1_1_CLR_V10_Val0_0_0_x(Num, Num1)), CInt(ch_Teki1_1_CLR_V10_Val0_0_0_y(Num, Num1))))
                            ' A new Graphics is made for each sprite, so its transform applies
                            ' only to that sprite; disposing it and the matrix after each draw
                            ' keeps one slot's rotation from carrying into the next.
                            picBandit = Graphics.FromImage(CanvasWork)
                            picBandit.Transform = tx
                            ' The destination rectangle starts half the image size up and to the
                            ' left of the slot position, which puts the rotation center at the
                            ' image center; the source rectangle covers the whole 18 by 50 image.
                            picBandit.DrawImage(PicBoss01_Val08.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V10_Val0_0_0_x(Num, Num1) - 9), CInt(ch_Teki1_1_CLR_V10_Val0_0_0_y(Num, Num1) - 25)), New Size(18, 50)), New Rectangle(New Point(0, 0), New Size(17 + 1, 49 + 1)), GraphicsUnit.Pixel)
                            picBandit.Dispose() : tx.Dispose()
                        End If
                    End If

                Next Num1   '弾x
            Next
        End If

        ' Stage 2 paints two owner sets in order: owners 43 to 46 with a 48 by 54 image, then
        ' owner 56 with a 16 by 48 image. Where they overlap, owner 56's sprites end up on top.
        If m_Back_No = 2 Then
            For Num As Integer = 43 To 46
                For Num1 As Integer = 0 To ch_Teki1_1_CLR_V10_Val0_0_0_MAX

                    If ch_Teki1_1_CLR_V10_Val0_0_0_active(Num, Num1) = 1 Then
                        If ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(Num, Num1) = 0 Then
                            Dim picBandit As Graphics
                            Dim tx As New System.Drawing.Drawing2D.Matrix

                            tx.RotateAt(CInt(-90 + (ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) * 180) / Math.PI), New Point(CInt(ch_Teki1_1_CLR_V10_Val0_0_0_x(Num, Num1)), CInt(ch_Teki1_1_CLR_V10_Val0_0_0_y(Num, Num1))))
                            picBandit = Graphics.FromImage(CanvasWork)
                            picBandit.Transform = tx
                            ' Offsets 24 and 27 are half of 48 and 54, so this larger image is
                            ' centered on the slot the same way.
                            picBandit.DrawImage(PicSt2_Bzak2_4_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V10_Val0_0_0_x(Num, Num1) - 24), CInt(ch_Teki1_1_CLR_V10_Val0_0_0_y(Num, Num1) - 27)), New Size(48, 54)), New Rectangle(New Point(0, 0), New Size(47 + 1, 53 + 1)), GraphicsUnit.Pixel)
                            picBandit.Dispose() : tx.Dispose()
                        End If
                    End If

                Next Num1   '弾x
            Next

            For Num As Integer = 56 To 56
                For Num1 As Integer = 0 To ch_Teki1_1_CLR_V10_Val0_0_0_MAX

                    If ch_Teki1_1_CLR_V10_Val0_0_0_active(Num, Num1) = 1 Then
                        If ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(Num, Num1) = 0 Then
                            Dim picBandit As Graphics
                            Dim tx As New System.Drawing.Drawing2D.Matrix

                            tx.RotateAt(CInt(-90 + (ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) * 180) / Math.PI), New Point(CInt(ch_Teki1_1_CLR_V10_Val0_0_0_x(Num, Num1)), CInt(ch_Teki1_1_CLR_V10_Val0_0_0_y(Num, Num1))))
                            picBandit = Graphics.FromImage(CanvasWork)
                            picBandit.Transform = tx
                            ' Offsets 8 and 24, half of 16 by 48, center this narrower image on
                            ' the slot.
                            picBandit.DrawImage(PicBoss02_Val04.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V10_Val0_0_0_x(Num, Num1) - 8), CInt(ch_Teki1_1_CLR_V10_Val0_0_0_y(Num, Num1) - 24)), New Size(16, 48)), New Rectangle(New Point(0, 0), New Size(15 + 1, 47 + 1)), GraphicsUnit.Pixel)
                            picBandit.Dispose() : tx.Dispose()
                        End If
                    End If

                Next Num1   '弾x
            Next
        End If

        ' Stage 3 draws only owner 56, centering a 22 by 48 image with offsets of 11 and 24.
        If m_Back_No = 3 Then
            For Num As Integer = 56 To 56
                For Num1 As Integer = 0 To ch_Teki1_1_CLR_V10_Val0_0_0_MAX

                    If ch_Teki1_1_CLR_V10_Val0_0_0_active(Num, Num1) = 1 Then
                        If ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(Num, Num1) = 0 Then
                            Dim picBandit As Graphics
                            Dim tx As New System.Drawing.Drawing2D.Matrix

                            tx.RotateAt(CInt(-90 + (ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) * 180) / Math.PI), New Point(CInt(ch_Teki1_1_CLR_V10_Val0_0_0_x(Num, Num1)), CInt(ch_Teki1_1_CLR_V10_Val0_0_0_y(Num, Num1))))
                            picBandit = Graphics.FromImage(CanvasWork)
                            picBandit.Transform = tx
                            picBandit.DrawImage(PicBoss03_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V10_Val0_0_0_x(Num, Num1) - 11), CInt(ch_Teki1_1_CLR_V10_Val0_0_0_y(Num, Num1) - 24)), New Size(22, 48)), New Rectangle(New Point(0, 0), New Size(21 + 1, 47 + 1)), GraphicsUnit.Pixel)
                            picBandit.Dispose() : tx.Dispose()
                        End If
                    End If

                Next Num1   '弾x
            Next
        End If

        ' Stage 4 matches stage 3 except for the image, which is 22 by 50, so the vertical offset
        ' becomes 25.
        If m_Back_No = 4 Then
            For Num As Integer = 56 To 56
                For Num1 As Integer = 0 To ch_Teki1_1_CLR_V10_Val0_0_0_MAX

                    If ch_Teki1_1_CLR_V10_Val0_0_0_active(Num, Num1) = 1 Then
                        If ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(Num, Num1) = 0 Then
                            Dim picBandit As Graphics
                            Dim tx As New System.Drawing.Drawing2D.Matrix

                            tx.RotateAt(CInt(-90 + (ch_Teki1_1_CLR_V10_Val0_0_0_dr(Num, Num1) * 180) / Math.PI), New Point(CInt(ch_Teki1_1_CLR_V10_Val0_0_0_x(Num, Num1)), CInt(ch_Teki1_1_CLR_V10_Val0_0_0_y(Num, Num1))))
                            picBandit = Graphics.FromImage(CanvasWork)
                            picBandit.Transform = tx
                            picBandit.DrawImage(PicBoss04_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V10_Val0_0_0_x(Num, Num1) - 11), CInt(ch_Teki1_1_CLR_V10_Val0_0_0_y(Num, Num1) - 25)), New Size(22, 50)), New Rectangle(New Point(0, 0), New Size(21 + 1, 49 + 1)), GraphicsUnit.Pixel)
                            picBandit.Dispose() : tx.Dispose()
                        End If
                    End If

                Next Num1   '弾x
            Next
        End If

    End Sub


    ''' <summary>
    ''' Puts every C_V7 slot of every owner 0 to ch_Teki1_1_MAX into a parked, inactive state:
    ''' position B270 + 2550 across and (B480 - 10) / 2 down, with speeds, heading, timers, flags
    ''' and counters all zero. It works only on the C_V7 arrays and uses their 140-slot bound, not
    ''' the 200-slot CLR_V10 bound.
    ''' </summary>
    Private Sub InitTeki1_1_C_V7_Val0_0_0()

        For Num As Integer = 0 To ch_Teki1_1_MAX
            For Num1 As Integer = 0 To ch_Teki1_1_C_V7_Val0_0_0_MAX
                ' This is the same parking spot Move gives CLR_V10 slots that leave the field. It
                ' lies at or beyond Move's right limit of B270 + WG + 60 whenever WG is at most
                ' 2490.
                ch_Teki1_1_C_V7_Val0_0_0_x(Num, Num1) = B270 + 2550
                ch_Teki1_1_C_V7_Val0_0_0_y(Num, Num1) = (B480 - 10) / 2
                ch_Teki1_1_C_V7_Val0_0_0_dx(Num, Num1) = 0
                ch_Teki1_1_C_V7_Val0_0_0_dy(Num, Num1) = 0
                ch_Teki1_1_C_V7_Val0_0_0_dr(Num, Num1) = 0
                ch_Teki1_1_C_V7_Val0_0_0_drt(Num, Num1) = 0
                ch_Teki1_1_C_V7_Val0_0_0_acnt(Num, Num1) = 0
                ch_Teki1_1_C_V7_Val0_0_0_stf(Num, Num1) = 0
                ch_Teki1_1_C_V7_Val0_0_0_bonbon(Num, Num1) = 0
                ch_Teki1_1_C_V7_Val0_0_0_bonbon_cnt(Num, Num1) = 0
                ch_Teki1_1_C_V7_Val0_0_0_active(Num, Num1) = 0
            Next
            ' The per-owner counter is cleared once per owner, after all of that owner's slots
            ' have been reset.
            ch_Teki1_1_C_V7_Val0_0_0_cnt(Num) = 0
        Next
    End Sub

End Class
