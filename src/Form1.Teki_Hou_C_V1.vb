' Spawns, schedules, moves and hit-tests straight-flying shots for the ch_Teki1_1 entries, kept in
' parallel 2D arrays indexed by (ch_Teki1_1 index, shot slot). Each call to
' SetTeki1_1_Hou_C_V1_Val0_0_0 advances one entry's counter, and on every fifth count
' PutTeki1_1_Hou_C_V1_Val0_0_0 activates one slot on a ring around that entry, aimed outward.
' MoveTeki1_1_Hou_C_V1_Val0_0_0 then steps every active slot, retires those past the edge margins,
' and sets ch_Jiki1_1_BonBon when a shot is inside the box around ch_Jiki1_1_Px/Py. The active
' flag hands a slot from Put to Move and back again. m_Back_No selects which entries fire, plus
' the ring's radius, centre offset and mirroring.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Activates slot (Kazu0, Kazu1) only if it is inactive, so a slot still in flight is skipped
    ''' for that cycle. The start point lies on a ring around an offset from ch_Teki1_1_Px/Py, at 90
    ''' ± 1.5 × ch_Teki1_1_Rt1_10(Kazu0) degrees. dr gets the same angle, so the shot flies straight
    ''' outward from the ring's centre, and 90° with y growing downward points straight down.
    ''' </summary>
    Private Sub PutTeki1_1_Hou_C_V1_Val0_0_0(Kazu0 As Integer, Kazu1 As Integer)
        If ch_Teki1_1_Hou_C_V1_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            'ＡＰＰＥＡＲ
            If m_Back_No = 1 Then
                If Kazu0 >= 16 And Kazu0 <= 23 Then
                    ' With Rt1_10 = 10 the angle is 105° (cos ≈ -0.259, sin ≈ 0.966), so at radius
                    ' 80 x = Px + 15 - 20.7 and y = Py + 14 + 77.3, since the y terms -51 + 25 +
                    ' 40 sum to 14.
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + Math.Cos((90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 80
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 51 + 25 + 40 + Math.Sin((90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 80
                    ' dr is written only for slots 0 to 19; any other slot keeps the dr it held
                    ' before.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
                End If
                ' The 90 - angle form mirrors the ring across the vertical axis, so these entries
                ' sweep the other way as Rt1_10 grows.
                If Kazu0 >= 24 And Kazu0 <= 27 Then
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + Math.Cos((90 - (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 80
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 51 + 25 + 40 + Math.Sin((90 - (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 80
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
                End If
                ' Centre offset is +15 on both axes here, with radius 86 instead of 80.
                If Kazu0 >= 37 And Kazu0 <= 39 Then
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + Math.Cos((90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 86
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 30 + Math.Sin((90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 86
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
                End If
                If Kazu0 >= 40 And Kazu0 <= 42 Then
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + Math.Cos((90 - (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 86
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 30 + Math.Sin((90 - (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 86
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
                End If
            End If
            If m_Back_No = 2 Then
                ' Stage 2 splits its entries between the two mirrored forms; both use centre
                ' offset +15, +15 and radius 80.
                If (Kazu0 >= 20 And Kazu0 <= 23) Or (Kazu0 >= 34 And Kazu0 <= 36) Or (Kazu0 >= 40 And Kazu0 <= 42) Then
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + Math.Cos((90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 80
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 + 35 + Math.Sin((90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 80
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
                End If
                If (Kazu0 >= 24 And Kazu0 <= 27) Or (Kazu0 >= 37 And Kazu0 <= 39) Then
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + Math.Cos((90 - (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 80
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 + 35 + Math.Sin((90 - (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 80
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
                End If
            End If
            If m_Back_No = 3 Then
                ' Stage 3 uses radius 110 here, 250 for entries 40 to 45 and 103 for 10 to 25.
                ' Together the three ranges cover exactly the entries SetTeki fires for stage 3: 0
                ' to 38 and 40 to 45.
                If (Kazu0 >= 0 And Kazu0 <= 9) Or (Kazu0 >= 26 And Kazu0 <= 38) Then
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + Math.Cos((90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 110
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + Math.Sin((90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 110
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
                End If
                If Kazu0 >= 40 And Kazu0 <= 45 Then
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + Math.Cos((90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 250
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + Math.Sin((90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 250
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180

                End If
                If Kazu0 >= 10 And Kazu0 <= 25 Then
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + Math.Cos((90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 103
                    ' -25 - 5 + 45 = 15, so the centre matches the other stage 3 groups.
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 5 + 45 + Math.Sin((90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 103
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
                End If
            End If
            If m_Back_No = 4 Then
                If Kazu0 >= 4 And Kazu0 <= 6 Then
                    ' Stage 4 entries 4 to 6 use the mirrored ring with radius 120.
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + Math.Cos((90 - (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 120
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 30 + Math.Sin((90 - (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 120
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
                End If
                If Kazu0 >= 28 And Kazu0 <= 31 Then
                    ' The offsets sum to +15 on both axes, with radius 81.
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 22 + 37 + Math.Cos((90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 81
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 19 + 34 + Math.Sin((90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 81
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
                End If
            End If
            If m_Back_No = 5 Then
                If Kazu0 >= 4 And Kazu0 <= 12 Then
                    ' Stage 5 has a single group, using the unmirrored ring with radius 90.
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + Math.Cos((90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 90
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 30 + Math.Sin((90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180) * 90
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
                End If
            End If

            ' Speed is 9 units per MoveTeki call along dr; for dr = 105°, each call moves x by
            ' about -2.33 and y by about +8.69. If no branch above matched, x, y and dr keep their
            ' previous values, yet the slot is still activated below.
            ch_Teki1_1_Hou_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
            ch_Teki1_1_Hou_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
            ch_Teki1_1_Hou_C_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_C_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_C_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Hou_C_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_C_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Until MoveTeki clears this flag, further Put calls for the slot do nothing.
            ch_Teki1_1_Hou_C_V1_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' i + 3i = 4i, so slot i is placed when the entry's counter equals 4 × i; for example, slot 3
    ''' is placed at count 12.
    ''' </summary>
    Private Sub SetPtn1Teki1_1_Hou_C_V1_Val0_0_0(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(Kazu0) = i + (3 * i) Then
            PutTeki1_1_Hou_C_V1_Val0_0_0(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Count 5i picks slot i, so at most one slot matches per call: count 35 places slot 7, and
    ''' counts not divisible by 5 place nothing.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_Hou_C_V1_Val0_0_0(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_Hou_C_V1_Val0_0_0(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Advances entry Kazu0's counter on every call, but only firing entries of the current
    ''' m_Back_No scan the slots and wrap the counter. Other entries keep counting upward without
    ''' ever firing or resetting.
    ''' </summary>
    Private Sub SetTeki1_1_Hou_C_V1_Val0_0_0(Kazu0 As Integer)
        ' The increment comes before the check, so after a reset the first value seen is 1. A
        ' cycle therefore matches counts 5, 10, …, 95, which are slots 1 to 19 as far as
        ' ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX reaches.
        ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then
            If (Kazu0 >= 16 And Kazu0 <= 27) Or (Kazu0 >= 37 And Kazu0 <= 42) Then
                For i As Integer = 0 To ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX
                    SetPtn5Teki1_1_Hou_C_V1_Val0_0_0(Kazu0, i)
                Next i
                ' 20 + 3 × 25 = 95. The reset follows the loop, so count 95 still places slot 19
                ' before returning to 0, giving a 95-call cycle with one shot every 5 calls.
                If ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(Kazu0) >= 20 + (3 * 25) Then
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 2 Then
            If (Kazu0 >= 20 And Kazu0 <= 27) Or (Kazu0 >= 34 And Kazu0 <= 42) Then
                For i As Integer = 0 To ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX
                    SetPtn5Teki1_1_Hou_C_V1_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(Kazu0) >= 20 + (3 * 25) Then
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 3 Then
            If (Kazu0 >= 0 And Kazu0 <= 38) Or (Kazu0 >= 40 And Kazu0 <= 45) Then
                For i As Integer = 0 To ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX
                    SetPtn5Teki1_1_Hou_C_V1_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(Kazu0) >= 20 + (3 * 25) Then
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 4 Then
            If (Kazu0 >= 4 And Kazu0 <= 6) Or (Kazu0 >= 28 And Kazu0 <= 31) Then
                For i As Integer = 0 To ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX
                    SetPtn5Teki1_1_Hou_C_V1_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(Kazu0) >= 20 + (3 * 25) Then
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 5 Then
            If (Kazu0 >= 4 And Kazu0 <= 12) Then
                For i As Integer = 0 To ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX
                    SetPtn5Teki1_1_Hou_C_V1_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(Kazu0) >= 20 + (3 * 25) Then
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Steps every active slot of every ch_Teki1_1 entry once, retires slots past the margins, and
    ''' tests the rest against the ch_Jiki1_1 box. Only slots activated by PutTeki move.
    ''' </summary>
    Private Sub MoveTeki1_1_Hou_C_V1_Val0_0_0()
        For i As Integer = 0 To ch_Teki1_1_MAX
            For j As Integer = 0 To ch_Teki1_1_Hou_C_V1_Val0_0_0_MAX
                If ch_Teki1_1_Hou_C_V1_Val0_0_0_active(i, j) = 1 Then

                    ' dx and dy scale the cosine and sine of the same dr, so with equal values
                    ' (both 9 from Put) the motion is a straight line at constant speed.
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i, j) += ch_Teki1_1_Hou_C_V1_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(i, j))
                    ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i, j) += ch_Teki1_1_Hou_C_V1_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_Hou_C_V1_Val0_0_0_dr(i, j))

                    ' A shot is retired only once it is 130 units past WG or WG + B270
                    ' horizontally, or 60 units past 0 or B480 vertically.
                    If ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i, j) <= WG - 130 Or ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i, j) >= WG + B270 + 130 Or ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i, j) <= 0 - 60 Or ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i, j) >= B480 + 60 Then
                        ' The shot is parked at a fixed far point with zero speed and its active
                        ' flag cleared, which frees the slot for the next PutTeki call.
                        ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i, j) = B270 + 2550
                        ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_Hou_C_V1_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_Hou_C_V1_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_Hou_C_V1_Val0_0_0_active(i, j) = 0
                    End If

                    ' A shot parked just above is still hit-tested on this pass, using its parked
                    ' coordinates.
                    If ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i, j) > 0 Then
                        ' The test runs when ch_Jiki1_1_Active is 1 or ch_Jiki1_1_BonBon is still
                        ' 0.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The box spans 30 units in x (Px + 20 to Px + 50) and 40 units in y
                            ' (Py + 30 to Py + 70), edges included. With Px = 100 and Py = 200, a
                            ' shot at (135, 240) hits. A hit only sets ch_Jiki1_1_BonBon; the shot
                            ' stays active and keeps moving.
                            If ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Hou_C_V1_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Hou_C_V1_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If
            Next j
        Next i
    End Sub

End Class
