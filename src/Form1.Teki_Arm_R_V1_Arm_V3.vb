' Runs three pools of moving sprites, each a two-dimensional set of slots indexed by an enemy
' index (Kazu0) and a slot number, with their own Init, Put, SetPtn, Set, Move and Draw routines
' over shared form-level arrays. Init parks every slot and clears the per-enemy counters, and it
' must run before the others. Each call to Set advances an enemy's counter, and on matching counts
' Put activates slots at a point derived from that enemy's ch_Teki1_1_Px/Py and Rt1 fields, with a
' heading in radians. Move steps every active slot along its heading, retires slots that leave the
' bounds and sets ch_Jiki1_1_BonBon on overlap. Draw renders active slots rotated to their
' heading, but only for the m_Back_No value and enemy range that Put positions.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Resets every slot of every enemy row, not only the rows this pool places, so later Move and
    ''' Draw calls see no leftover active slots.
    ''' </summary>
    Private Sub InitTeki1_1_Arm_R_V1_Val0_0_0()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_Arm_R_V1_Val0_0_0_MAX
                ' Parking position shared with the retire branch in Move, so a slot looks the same
                ' whether it was never fired or was retired.
                ch_Teki1_1_Arm_R_V1_Val0_0_0_x(i, j) = B270 + 2550
                ch_Teki1_1_Arm_R_V1_Val0_0_0_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_Arm_R_V1_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_Arm_R_V1_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_Arm_R_V1_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_Arm_R_V1_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_Arm_R_V1_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_Arm_R_V1_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_Arm_R_V1_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_Arm_R_V1_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_Arm_R_V1_Val0_0_0_active(i, j) = 0
            Next
            ' The per-enemy counter is cleared once per row after its slots, so Set's firing
            ' schedule starts from its first count.
            ch_Teki1_1_Arm_R_V1_Val0_0_0_cnt(i) = 0
        Next
    End Sub

    ''' <summary>
    ''' Acts only on an inactive slot, so a repeated call for a live slot changes nothing and cannot
    ''' restart it in mid-flight.
    ''' </summary>
    Private Sub PutTeki1_1_Arm_R_V1_Val0_0_0(Kazu0 As Integer, Kazu1 As Integer)
        If ch_Teki1_1_Arm_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Position and heading are set only for m_Back_No 5 and enemies 44 to 47. For any
            ' other pair the slot still becomes active with speed 9, but from its stored position
            ' and heading.
            If m_Back_No = 5 Then
                If Kazu0 = 44 Or Kazu0 = 45 Or Kazu0 = 46 Or Kazu0 = 47 Then
                    ' The constants add to 117 in x and 58 in y, plus a point on a radius-100
                    ' circle. With Rt1_10 = 0 the angle is 100°, so cos ≈ -0.174 and sin ≈ 0.985,
                    ' and the offset is about (-17.4, +98.5) from the base point.
                    ch_Teki1_1_Arm_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 13 + 28 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 1.7 * ch_Teki1_1_Rt1_3(Kazu0) + 70 + 32 + 100 * System.Math.Cos((100 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
                    ch_Teki1_1_Arm_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 43 - 23 + 58 + 56 + 35 + 100 * System.Math.Sin((100 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
                    ' Only slots 0 to 19 get a fresh heading. Higher slots keep their stored dr,
                    ' which Init sets to 0.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Arm_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (100 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
                    End If
                End If
            End If
            ' Equal dx and dy make the step a fixed length of 9 along dr in Move.
            ch_Teki1_1_Arm_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
            ch_Teki1_1_Arm_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
            ch_Teki1_1_Arm_R_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_R_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_R_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Arm_R_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_R_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Fires Put for slot i when the counter equals i + 3 * i, which is 4 * i; slot 5 fires at
    ''' count 20.
    ''' </summary>
    Private Sub SetPtn1Teki1_1_Arm_R_V1_Val0_0_0(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_Arm_R_V1_Val0_0_0_cnt(Kazu0) = i + 3 * i Then
            PutTeki1_1_Arm_R_V1_Val0_0_0(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' Fires Put for slot i when the counter equals 5 * i; slot 3 fires at count 15.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_Arm_R_V1_Val0_0_0(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_Arm_R_V1_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_Arm_R_V1_Val0_0_0(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' Drives this pool's firing schedule for one enemy and is meant to be called once per tick for
    ''' each enemy index.
    ''' </summary>
    Private Sub SetTeki1_1_Arm_R_V1_Val0_0_0(Kazu0 As Integer)
        Dim i As Integer
        ' The increment happens before any check, so the counts tested run from 1 to 95 and a
        ' count of 0 is never matched. Slot 0, which needs 0, is never fired by this path.
        ch_Teki1_1_Arm_R_V1_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_Arm_R_V1_Val0_0_0_cnt(Kazu0) + 1
        If m_Back_No = 5 Then
            If ((Kazu0 >= 44) And (Kazu0 <= 47)) Then
                For i = 0 To ch_Teki1_1_Arm_R_V1_Val0_0_0_MAX
                    SetPtn5Teki1_1_Arm_R_V1_Val0_0_0(Kazu0, i)
                Next
                ' Slot i fires at count 5 * i, so slots 1 to 19 fire, slot 19 fires at 95, and the
                ' counter then restarts. Slots with 5 * i above 95 never fire from here. For other
                ' m_Back_No or enemy values the counter keeps growing and is not reset here.
                If ch_Teki1_1_Arm_R_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Arm_R_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Visits every enemy row, not just the rows Put positions, so any active slot moves whichever
    ''' row it is in.
    ''' </summary>
    Private Sub MoveTeki1_1_Arm_R_V1_Val0_0_0()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_Arm_R_V1_Val0_0_0_MAX
                If ch_Teki1_1_Arm_R_V1_Val0_0_0_active(i, j) = 1 Then
                    ' Polar step: with dr = 100° and speed 9, x changes by about -1.56 and y by
                    ' about +8.86 per call.
                    ch_Teki1_1_Arm_R_V1_Val0_0_0_x(i, j) = ch_Teki1_1_Arm_R_V1_Val0_0_0_x(i, j) + ch_Teki1_1_Arm_R_V1_Val0_0_0_dx(i, j) * System.Math.Cos(ch_Teki1_1_Arm_R_V1_Val0_0_0_dr(i, j))
                    ch_Teki1_1_Arm_R_V1_Val0_0_0_y(i, j) = ch_Teki1_1_Arm_R_V1_Val0_0_0_y(i, j) + ch_Teki1_1_Arm_R_V1_Val0_0_0_dy(i, j) * System.Math.Sin(ch_Teki1_1_Arm_R_V1_Val0_0_0_dr(i, j))
                    ' A slot is retired once x leaves the range WG - 130 to B270 + WG + 130 or y
                    ' leaves -60 to B480 + 60. It is then parked, its speeds are zeroed and it is
                    ' made inactive.
                    If ch_Teki1_1_Arm_R_V1_Val0_0_0_x(i, j) <= -130 + WG Or ch_Teki1_1_Arm_R_V1_Val0_0_0_x(i, j) >= B270 + WG + 130 Or ch_Teki1_1_Arm_R_V1_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_Arm_R_V1_Val0_0_0_y(i, j) >= B480 + 60 Then
                        ch_Teki1_1_Arm_R_V1_Val0_0_0_x(i, j) = B270 + 2550
                        ch_Teki1_1_Arm_R_V1_Val0_0_0_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_Arm_R_V1_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_Arm_R_V1_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_Arm_R_V1_Val0_0_0_active(i, j) = 0
                    End If
                    ' The overlap test below runs even on the call that retired the slot, using
                    ' the position now stored.
                    If ch_Teki1_1_Arm_R_V1_Val0_0_0_x(i, j) > 0 Then
                        ' The test runs when ch_Jiki1_1_Active is 1, or when ch_Jiki1_1_BonBon is
                        ' still 0.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box spans 30 in x and 40 in y, offset from ch_Jiki1_1_Px/Py.
                            ' With Px = 100 and Py = 200, a slot at (130, 250) is inside. The slot
                            ' stays active after a hit and only sets the flag.
                            If ch_Teki1_1_Arm_R_V1_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Arm_R_V1_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_Arm_R_V1_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Arm_R_V1_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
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
    ''' Draws only for m_Back_No 5 and rows 44 to 47, matching the rows Put positions. Active slots
    ''' in other rows move but are not drawn here.
    ''' </summary>
    Private Sub DrawTeki1_1_Arm_R_V1_Val0_0_0(ByVal CanvasWork As Bitmap)
        Dim i As Integer, j As Integer, g As Graphics, m As Drawing2D.Matrix, u As Integer
        If m_Back_No = 5 Then
            For i = 44 To 47
                For j = 0 To ch_Teki1_1_Arm_R_V1_Val0_0_0_MAX
                    If ch_Teki1_1_Arm_R_V1_Val0_0_0_active(i, j) = 1 Then
                        m = New Drawing2D.Matrix
                        ' Converts the heading to degrees, subtracts 90 and rounds to whole
                        ' degrees by assigning to the Integer u. For dr = 100°, u = 10.
                        u = (ch_Teki1_1_Arm_R_V1_Val0_0_0_dr(i, j) * 180 / System.Math.PI) - 90
                        ' Rotates about the slot's own point. Because the destination rectangle
                        ' below is centred on that point (34 by 42, offset -17 and -21), the
                        ' sprite spins about its centre.
                        m.RotateAt(u, New Point(CInt(ch_Teki1_1_Arm_R_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Arm_R_V1_Val0_0_0_y(i, j))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        ' Copies the top-left 34 by 42 pixels of the source image unscaled.
                        g.DrawImage(PicSt5_Szak2_Robo0_12_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Arm_R_V1_Val0_0_0_x(i, j) - 17), CInt(ch_Teki1_1_Arm_R_V1_Val0_0_0_y(i, j) - 21)), New Size(34, 42)), New Rectangle(New Point(0, 0), New Size(34, 42)), GraphicsUnit.Pixel)
                        ' A Graphics and a Matrix are created for each drawn slot and disposed
                        ' straight after, so the transform never carries over to the next slot.
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
        End If
    End Sub
    ''' <summary>
    ''' Same reset as the first pool, applied to this pool's arrays and counter.
    ''' </summary>
    Private Sub InitTeki1_1_Arm_L_V3_Val0_0_0()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_Arm_L_V3_Val0_0_0_MAX
                ch_Teki1_1_Arm_L_V3_Val0_0_0_x(i, j) = B270 + 2550
                ch_Teki1_1_Arm_L_V3_Val0_0_0_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_Arm_L_V3_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_Arm_L_V3_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_Arm_L_V3_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_Arm_L_V3_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_Arm_L_V3_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_Arm_L_V3_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_Arm_L_V3_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_Arm_L_V3_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_Arm_L_V3_Val0_0_0_active(i, j) = 0
            Next
            ch_Teki1_1_Arm_L_V3_Val0_0_0_cnt(i) = 0
        Next
    End Sub

    ''' <summary>
    ''' Same activation rules as the first Put, but positions only for m_Back_No 4 and enemies 13 to
    ''' 15, on a radius-200 circle.
    ''' </summary>
    Private Sub PutTeki1_1_Arm_L_V3_Val0_0_0(Kazu0 As Integer, Kazu1 As Integer)
        If ch_Teki1_1_Arm_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 4 Then
                If Kazu0 >= 13 And Kazu0 <= 15 Then
                    ' The constants add to -118 in x, minus Rt1_2 and 0.7 * Rt1_3, and to +25 in
                    ' y. With Rt1_10 = 0 the angle is 90°, so the circle adds (0, +200).
                    ch_Teki1_1_Arm_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - ch_Teki1_1_Rt1_2(Kazu0) - 0.7 * ch_Teki1_1_Rt1_3(Kazu0) - 108 + 25 + 200 * System.Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
                    ch_Teki1_1_Arm_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 22 - 43 + 72 + 43 + 200 * System.Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
                    ' Three bands of 20 slots get headings of 90°, 100° and 80° plus 1.5 * Rt1_10,
                    ' which gives a three-way spread. Slots above 59 keep their stored dr.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Arm_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_Arm_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_Arm_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (80 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
                    End If
                End If
            End If
            ch_Teki1_1_Arm_L_V3_Val0_0_0_dx(Kazu0, Kazu1) = 9
            ch_Teki1_1_Arm_L_V3_Val0_0_0_dy(Kazu0, Kazu1) = 9
            ch_Teki1_1_Arm_L_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_L_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_L_V3_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Arm_L_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_L_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Fires slot i at count 4 * i.
    ''' </summary>
    Private Sub SetPtn1Teki1_1_Arm_L_V3_Val0_0_0(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_Arm_L_V3_Val0_0_0_cnt(Kazu0) = i + 3 * i Then
            PutTeki1_1_Arm_L_V3_Val0_0_0(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' One match fires slots i, 20 + i and 40 + i together, one from each heading band, so the pool
    ''' needs at least 60 slots per row.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_Arm_L_V3_Val0_0_0(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_Arm_L_V3_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_Arm_L_V3_Val0_0_0(Kazu0, i)
            PutTeki1_1_Arm_L_V3_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_Arm_L_V3_Val0_0_0(Kazu0, 40 + i)
        End If
    End Sub

    ''' <summary>
    ''' Counting and reset work as in the first Set. The loop is fixed at 0 to 19, so slots 1 to 19
    ''' of each band fire at counts 5 to 95, and slots 0, 20 and 40 are never reached.
    ''' </summary>
    Private Sub SetTeki1_1_Arm_L_V3_Val0_0_0(Kazu0 As Integer)
        Dim i As Integer
        ch_Teki1_1_Arm_L_V3_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_Arm_L_V3_Val0_0_0_cnt(Kazu0) + 1
        If m_Back_No = 4 Then
            If ((Kazu0 >= 13) And (Kazu0 <= 15)) Then
                For i = 0 To 19
                    SetPtn5Teki1_1_Arm_L_V3_Val0_0_0(Kazu0, i)
                Next
                ' Restarts the cycle after count 95, so each enemy repeats its volleys every 95
                ' calls.
                If ch_Teki1_1_Arm_L_V3_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Arm_L_V3_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same motion, retire bounds and hit test as the first Move, applied to this pool's arrays.
    ''' </summary>
    Private Sub MoveTeki1_1_Arm_L_V3_Val0_0_0()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_Arm_L_V3_Val0_0_0_MAX
                If ch_Teki1_1_Arm_L_V3_Val0_0_0_active(i, j) = 1 Then
                    ch_Teki1_1_Arm_L_V3_Val0_0_0_x(i, j) = ch_Teki1_1_Arm_L_V3_Val0_0_0_x(i, j) + ch_Teki1_1_Arm_L_V3_Val0_0_0_dx(i, j) * System.Math.Cos(ch_Teki1_1_Arm_L_V3_Val0_0_0_dr(i, j))
                    ch_Teki1_1_Arm_L_V3_Val0_0_0_y(i, j) = ch_Teki1_1_Arm_L_V3_Val0_0_0_y(i, j) + ch_Teki1_1_Arm_L_V3_Val0_0_0_dy(i, j) * System.Math.Sin(ch_Teki1_1_Arm_L_V3_Val0_0_0_dr(i, j))
                    If ch_Teki1_1_Arm_L_V3_Val0_0_0_x(i, j) <= -130 + WG Or ch_Teki1_1_Arm_L_V3_Val0_0_0_x(i, j) >= B270 + WG + 130 Or ch_Teki1_1_Arm_L_V3_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_Arm_L_V3_Val0_0_0_y(i, j) >= B480 + 60 Then
                        ch_Teki1_1_Arm_L_V3_Val0_0_0_x(i, j) = B270 + 2550
                        ch_Teki1_1_Arm_L_V3_Val0_0_0_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_Arm_L_V3_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_Arm_L_V3_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_Arm_L_V3_Val0_0_0_active(i, j) = 0
                    End If
                    If ch_Teki1_1_Arm_L_V3_Val0_0_0_x(i, j) > 0 Then
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_Arm_L_V3_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Arm_L_V3_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_Arm_L_V3_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Arm_L_V3_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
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
    ''' Draws only for m_Back_No 4 and rows 13 to 15, rotating each sprite to its heading minus 90°.
    ''' </summary>
    Private Sub DrawTeki1_1_Arm_L_V3_Val0_0_0(ByVal CanvasWork As Bitmap)
        Dim i As Integer, j As Integer, g As Graphics, m As Drawing2D.Matrix, u As Integer
        If m_Back_No = 4 Then
            For i = 13 To 15
                For j = 0 To ch_Teki1_1_Arm_L_V3_Val0_0_0_MAX
                    If ch_Teki1_1_Arm_L_V3_Val0_0_0_active(i, j) = 1 Then
                        m = New Drawing2D.Matrix
                        u = (ch_Teki1_1_Arm_L_V3_Val0_0_0_dr(i, j) * 180 / System.Math.PI) - 90
                        m.RotateAt(u, New Point(CInt(ch_Teki1_1_Arm_L_V3_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Arm_L_V3_Val0_0_0_y(i, j))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        ' The sprite is 34 by 44, centred with offsets -17 and -22.
                        g.DrawImage(PicSt4_Szak5_Robo0_10_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Arm_L_V3_Val0_0_0_x(i, j) - 17), CInt(ch_Teki1_1_Arm_L_V3_Val0_0_0_y(i, j) - 22)), New Size(34, 44)), New Rectangle(New Point(0, 0), New Size(34, 44)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
        End If
    End Sub
    ''' <summary>
    ''' Same reset as the other pools, for this pool's arrays and counter.
    ''' </summary>
    Private Sub InitTeki1_1_Arm_R_V3_Val0_0_0()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_Arm_R_V3_Val0_0_0_MAX
                ch_Teki1_1_Arm_R_V3_Val0_0_0_x(i, j) = B270 + 2550
                ch_Teki1_1_Arm_R_V3_Val0_0_0_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_Arm_R_V3_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_Arm_R_V3_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_Arm_R_V3_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_Arm_R_V3_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_Arm_R_V3_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_Arm_R_V3_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_Arm_R_V3_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_Arm_R_V3_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_Arm_R_V3_Val0_0_0_active(i, j) = 0
            Next
            ch_Teki1_1_Arm_R_V3_Val0_0_0_cnt(i) = 0
        Next
    End Sub

    ''' <summary>
    ''' Mirrors the Put for the pool above. The heading bands and y offset are identical, and only
    ''' the x offset differs.
    ''' </summary>
    Private Sub PutTeki1_1_Arm_R_V3_Val0_0_0(Kazu0 As Integer, Kazu1 As Integer)
        If ch_Teki1_1_Arm_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 4 Then
                If Kazu0 >= 13 And Kazu0 <= 15 Then
                    ' The constants add to +148 in x, plus Rt1_2 and 0.7 * Rt1_3, which is the
                    ' negated form of the other pool's terms. At the same inputs this spawn point
                    ' lies 266 + 2 * Rt1_2 + 1.4 * Rt1_3 to the right of the other one.
                    ch_Teki1_1_Arm_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + ch_Teki1_1_Rt1_2(Kazu0) + 0.7 * ch_Teki1_1_Rt1_3(Kazu0) + 108 + 25 + 200 * System.Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
                    ch_Teki1_1_Arm_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 22 - 43 + 72 + 43 + 200 * System.Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Arm_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_Arm_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_Arm_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (80 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
                    End If
                End If
            End If
            ch_Teki1_1_Arm_R_V3_Val0_0_0_dx(Kazu0, Kazu1) = 9
            ch_Teki1_1_Arm_R_V3_Val0_0_0_dy(Kazu0, Kazu1) = 9
            ch_Teki1_1_Arm_R_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_R_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_R_V3_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Arm_R_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_R_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    Private Sub SetPtn1Teki1_1_Arm_R_V3_Val0_0_0(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_Arm_R_V3_Val0_0_0_cnt(Kazu0) = i + 3 * i Then
            PutTeki1_1_Arm_R_V3_Val0_0_0(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' Fires the three heading bands together, as in the other three-way pool.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_Arm_R_V3_Val0_0_0(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_Arm_R_V3_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_Arm_R_V3_Val0_0_0(Kazu0, i)
            PutTeki1_1_Arm_R_V3_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_Arm_R_V3_Val0_0_0(Kazu0, 40 + i)
        End If
    End Sub

    ''' <summary>
    ''' Same 95-call cycle as the other three-way pool, so both pools fire on the same counts when
    ''' both start from Init.
    ''' </summary>
    Private Sub SetTeki1_1_Arm_R_V3_Val0_0_0(Kazu0 As Integer)
        Dim i As Integer
        ch_Teki1_1_Arm_R_V3_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_Arm_R_V3_Val0_0_0_cnt(Kazu0) + 1
        If m_Back_No = 4 Then
            If ((Kazu0 >= 13) And (Kazu0 <= 15)) Then
                For i = 0 To 19
                    SetPtn5Teki1_1_Arm_R_V3_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_Arm_R_V3_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Arm_R_V3_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same motion, retire bounds and hit test as the other Move routines.
    ''' </summary>
    Private Sub MoveTeki1_1_Arm_R_V3_Val0_0_0()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_Arm_R_V3_Val0_0_0_MAX
                If ch_Teki1_1_Arm_R_V3_Val0_0_0_active(i, j) = 1 Then
                    ch_Teki1_1_Arm_R_V3_Val0_0_0_x(i, j) = ch_Teki1_1_Arm_R_V3_Val0_0_0_x(i, j) + ch_Teki1_1_Arm_R_V3_Val0_0_0_dx(i, j) * System.Math.Cos(ch_Teki1_1_Arm_R_V3_Val0_0_0_dr(i, j))
                    ch_Teki1_1_Arm_R_V3_Val0_0_0_y(i, j) = ch_Teki1_1_Arm_R_V3_Val0_0_0_y(i, j) + ch_Teki1_1_Arm_R_V3_Val0_0_0_dy(i, j) * System.Math.Sin(ch_Teki1_1_Arm_R_V3_Val0_0_0_dr(i, j))
                    If ch_Teki1_1_Arm_R_V3_Val0_0_0_x(i, j) <= -130 + WG Or ch_Teki1_1_Arm_R_V3_Val0_0_0_x(i, j) >= B270 + WG + 130 Or ch_Teki1_1_Arm_R_V3_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_Arm_R_V3_Val0_0_0_y(i, j) >= B480 + 60 Then
                        ch_Teki1_1_Arm_R_V3_Val0_0_0_x(i, j) = B270 + 2550
                        ch_Teki1_1_Arm_R_V3_Val0_0_0_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_Arm_R_V3_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_Arm_R_V3_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_Arm_R_V3_Val0_0_0_active(i, j) = 0
                    End If
                    If ch_Teki1_1_Arm_R_V3_Val0_0_0_x(i, j) > 0 Then
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_Arm_R_V3_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Arm_R_V3_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_Arm_R_V3_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Arm_R_V3_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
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
    ''' Uses the same image and 34 by 44 rectangle as the other pool, so the two sets of slots look
    ''' alike and differ only in position.
    ''' </summary>
    Private Sub DrawTeki1_1_Arm_R_V3_Val0_0_0(ByVal CanvasWork As Bitmap)
        Dim i As Integer, j As Integer, g As Graphics, m As Drawing2D.Matrix, u As Integer
        If m_Back_No = 4 Then
            For i = 13 To 15
                For j = 0 To ch_Teki1_1_Arm_R_V3_Val0_0_0_MAX
                    If ch_Teki1_1_Arm_R_V3_Val0_0_0_active(i, j) = 1 Then
                        m = New Drawing2D.Matrix
                        u = (ch_Teki1_1_Arm_R_V3_Val0_0_0_dr(i, j) * 180 / System.Math.PI) - 90
                        m.RotateAt(u, New Point(CInt(ch_Teki1_1_Arm_R_V3_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Arm_R_V3_Val0_0_0_y(i, j))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        g.DrawImage(PicSt4_Szak5_Robo0_10_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Arm_R_V3_Val0_0_0_x(i, j) - 17), CInt(ch_Teki1_1_Arm_R_V3_Val0_0_0_y(i, j) - 22)), New Size(34, 44)), New Rectangle(New Point(0, 0), New Size(34, 44)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
        End If
    End Sub
End Class
