' Places, moves and checks contact for a set of moving objects, with slots for each enemy on the
' form. SetTeki… advances a counter for each enemy. When m_Back_No and the enemy index fall in one
' of its listed ranges, SetPtn5… places one slot every five calls. PutTeki… computes that slot's
' start point and heading from the enemy's Px/Py and Rt1 values, then marks it active. MoveTeki…
' steps every active slot along its heading, parks slots that leave the area, and sets
' ch_Jiki1_1_BonBon on contact. All three share the per-(enemy, slot) arrays.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Fills slot Kazu1 of enemy Kazu0 only while it is free (active 0), so a slot still in flight
    ''' is not restarted. Each block picks, by m_Back_No and enemy index, an anchor offset from
    ''' Px/Py, a radius and an angle in degrees, then converts the angle to radians. The slot starts
    ''' that radius out from the anchor along the angle and later moves along the same angle, so it
    ''' leaves a circle around the anchor.
    ''' </summary>
    Private Sub PutTeki1_1_Hou_L_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                If Kazu0 >= 16 And Kazu0 <= 19 Then
                    ' Worked example: the constants -60-75+65+35 net -35 and the two Rt1_2 terms
                    ' net -4.2*Rt1_2. With Rt1_10 = 20 the angle is 90+30 = 120 degrees and cos is
                    ' -0.5, so x = Px - 35 - 4.2*Rt1_2 - 50.5.
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 - 75 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 3.3 * ch_Teki1_1_Rt1_2(Kazu0) + 65 + 35 + 101 * System.Math.Cos(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    ' The constants here net +79. For the same Rt1_10 = 20, sin 120° ≈ 0.866 adds
                    ' 87.5, giving y = Py + 79 - 2*Rt1_3 + 87.5.
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 51 + 20 - 2 * ch_Teki1_1_Rt1_3(Kazu0) - 46 + 79 + 37 + 40 + 101 * System.Math.Sin(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    ' The heading is written only for slot indices 0 to 19; a higher index keeps
                    ' whatever dr it held before, while x and y above are still set.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = ((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180
                    End If
                End If
            End If
            If m_Back_No = 1 Then
                If Kazu0 >= 34 And Kazu0 <= 36 Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 21 - 36 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 4.4 * ch_Teki1_1_Rt1_3(Kazu0) + 20 + 16 + 61 * System.Math.Cos(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(Kazu0) + 102 + 30 + 61 * System.Math.Sin(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = ((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180
                    End If
                End If
            End If
            If m_Back_No = 1 Then
                If Kazu0 >= 43 And Kazu0 <= 47 Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0) - 4.3 * ch_Teki1_1_Rt1_4(Kazu0) + 25 + 15 + 42 * System.Math.Cos(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 40 - 94 + 77 + 30 + 42 * System.Math.Sin(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = ((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180
                    End If
                End If
            End If
            If m_Back_No = 2 Then
                If Kazu0 >= 40 And Kazu0 <= 42 Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 4.7 * ch_Teki1_1_Rt1_3(Kazu0) + 25 + 25 + 75 * System.Math.Cos(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 48 - 42 - 61 + 78 + 35 + 75 * System.Math.Sin(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = ((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180
                    End If
                End If
            End If
            If m_Back_No = 2 Then
                If Kazu0 >= 43 And Kazu0 <= 46 Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 1.4 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0) - 5.9 * ch_Teki1_1_Rt1_4(Kazu0) + 20 + 30 + 67 * System.Math.Cos(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 44 - 65 + 78 + 40 + 67 * System.Math.Sin(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = ((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180
                    End If
                End If
            End If
            If m_Back_No = 3 Then
                If Kazu0 >= 10 And Kazu0 <= 25 Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - ch_Teki1_1_Rt1_2(Kazu0) - 3.8 * ch_Teki1_1_Rt1_3(Kazu0) + 20 + 20 + 54 * System.Math.Cos(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 27 - 43 + 5 + 35 + 54 * System.Math.Sin(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = ((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180
                    End If
                End If
            End If
            If m_Back_No = 3 Then
                If Kazu0 = 39 Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 2.2 * ch_Teki1_1_Rt1_2(Kazu0) - 70 + 30 + 89 * System.Math.Cos(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 60 + 3 + 37 + 40 + 89 * System.Math.Sin(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = ((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180
                    End If
                End If
            End If
            If m_Back_No = 4 Then
                If Kazu0 >= 7 And Kazu0 <= 9 Then
                    ' This block and the one for enemies 44 to 47 use 90 minus 1.5*Rt1_10, so the
                    ' angle turns the other way as Rt1_10 grows. With Rt1_10 = 20 the angle is 60
                    ' degrees, and radius 120 gives offsets of +60 in x and +103.9 in y, on top of
                    ' the net +15 constants.
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 120 * System.Math.Cos(((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 30 + 120 * System.Math.Sin(((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = ((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180
                    End If
                End If
            End If
            If m_Back_No = 4 Then
                If Kazu0 >= 28 And Kazu0 <= 31 Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 - 80 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 43 + 37 + 84 * System.Math.Cos(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 48 - 26 - 20 - 118 + 82 + 34 + 84 * System.Math.Sin(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = ((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180
                    End If
                End If
            End If
            If m_Back_No = 5 Then
                If Kazu0 >= 26 And Kazu0 <= 29 Then
                    ' Base angle 120 and radius 212: with Rt1_10 = 0, cos 120° = -0.5 gives an x
                    ' offset of -106 and sin gives +183.6. The constants net -9 in x and +62 in y.
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 3 - 18 - 6 + 18 + 212 * System.Math.Cos(((120 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 + 127 + 212 * System.Math.Sin(((120 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = ((120 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180
                    End If
                End If
            End If
            If m_Back_No = 5 Then
                If Kazu0 >= 36 And Kazu0 <= 39 Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 106 * System.Math.Cos(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 40 + 106 * System.Math.Sin(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = ((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180
                    End If
                End If
            End If
            If m_Back_No = 5 Then
                If Kazu0 >= 44 And Kazu0 <= 47 Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 42 - 57 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 1.6 * ch_Teki1_1_Rt1_3(Kazu0) + 37 + 20 + 90 * System.Math.Cos(((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 43 - 23 - 102 + 148 - 35 + 35 + 90 * System.Math.Sin(((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = ((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180
                    End If
                End If
            End If
            If m_Back_No = 5 Then
                If Kazu0 >= 48 And Kazu0 <= 53 Then
                    ' Here the angle comes from Rt1_2 and Rt1_3 rather than Rt1_10, each unit
                    ' lowering it by 6 degrees. With Rt1_2 = 5 and Rt1_3 = 0 the angle is 180
                    ' degrees, so the x offset is -88, the y offset is 0, and the slot then moves
                    ' 9 units per step in negative x.
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 3 - 12 + 12 + 88 * System.Math.Cos(((210 - 6 * ch_Teki1_1_Rt1_2(Kazu0) - 6 * ch_Teki1_1_Rt1_3(Kazu0)) * System.Math.PI) / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 58 + 88 * System.Math.Sin(((210 - 6 * ch_Teki1_1_Rt1_2(Kazu0) - 6 * ch_Teki1_1_Rt1_3(Kazu0)) * System.Math.PI) / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = ((210 - 6 * ch_Teki1_1_Rt1_2(Kazu0) - 6 * ch_Teki1_1_Rt1_3(Kazu0)) * System.Math.PI) / 180
                    End If
                End If
            End If
            If m_Back_No = 5 Then
                If Kazu0 = 54 Then
                    ' Enemy 54 uses the same offsets, radius 106 and angle as enemies 36 to 39 in
                    ' this m_Back_No.
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 106 * System.Math.Cos(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 40 + 106 * System.Math.Sin(((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = ((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180
                    End If
                End If
            End If
            ' These resets run whenever the slot was free, even if no block above matched. In that
            ' case x, y and dr keep their previous values. A speed of 9 on both axes makes
            ' MoveTeki… add 9*cos(dr) and 9*sin(dr) per pass, a fixed 9 units along the heading.
            ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
            ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
            ch_Teki1_1_Hou_L_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_L_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_L_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Hou_L_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_L_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting active makes MoveTeki… move the slot on its passes and blocks another
            ' placement until it is parked.
            ch_Teki1_1_Hou_L_V1_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If

    End Sub

    ''' <summary>
    ''' Places slot i when the counter equals i + i*3, that is 4*i; for example, slot 3 at count 12.
    ''' Nothing in this file calls it.
    ''' </summary>
    Private Sub SetPtn1Teki1_1_Hou_L_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        If ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) = i + i * 3 Then
            PutTeki1_1_Hou_L_V1_Val0_0_0(Kazu0, i)
        End If

    End Sub

    ''' <summary>
    ''' Places slot i when the counter equals 5*i; for example, slot 3 at count 15. The free-slot
    ''' test in PutTeki… still applies.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_Hou_L_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        If ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) = i * 5 Then
            PutTeki1_1_Hou_L_V1_Val0_0_0(Kazu0, i)
        End If

    End Sub

    ''' <summary>
    ''' The counter of every enemy index advances on each call, but only the indices listed for the
    ''' current m_Back_No place slots.
    ''' </summary>
    Private Sub SetTeki1_1_Hou_L_V1_Val0_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer

        ' The increment comes before any test, so after a reset to 0 the first count checked is 1.
        ' Within a cycle the checked counts run from 1 to 95, and count 0, slot 0's turn, is not
        ' reached here.
        ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            ' These ranges match the PutTeki… blocks for m_Back_No 1, so every slot placed here
            ' has a start point computed.
            If (Kazu0 >= 16 And Kazu0 <= 19) Or (Kazu0 >= 34 And Kazu0 <= 36) Or (Kazu0 >= 43 And Kazu0 <= 47) Then
                ' At most one i can satisfy cnt = 5*i, so a call places no slot or exactly one;
                ' counts that are not multiples of 5 place none.
                For i = 0 To ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX
                    SetPtn5Teki1_1_Hou_L_V1_Val0_0_0(Kazu0, i)
                Next i
                ' Slot 19 matches at count 95 and the counter then returns to 0. A cycle is
                ' therefore 95 calls placing slots 1 to 19, one every five calls, and slots above
                ' 19 never reach their count.
                If ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 2 Then
            ' The two ranges touch, together covering enemies 40 to 46, as in the two PutTeki…
            ' blocks for m_Back_No 2.
            If (Kazu0 >= 40 And Kazu0 <= 42) Or (Kazu0 >= 43 And Kazu0 <= 46) Then
                For i = 0 To ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX
                    SetPtn5Teki1_1_Hou_L_V1_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 3 Then
            ' Enemies 10 to 25 and 39 match the two PutTeki… blocks for m_Back_No 3.
            If (Kazu0 >= 10 And Kazu0 <= 25) Or Kazu0 = 39 Then
                For i = 0 To ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX
                    SetPtn5Teki1_1_Hou_L_V1_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 4 Then
            ' Enemies 7 to 9 and 28 to 31 match the two PutTeki… blocks for m_Back_No 4.
            If (Kazu0 >= 7 And Kazu0 <= 9) Or (Kazu0 >= 28 And Kazu0 <= 31) Then
                For i = 0 To ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX
                    SetPtn5Teki1_1_Hou_L_V1_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 5 Then
            ' The range 44 to 54 spans three PutTeki… blocks: 44 to 47, 48 to 53 and 54.
            If (Kazu0 >= 26 And Kazu0 <= 29) Or (Kazu0 >= 36 And Kazu0 <= 39) Or (Kazu0 >= 44 And Kazu0 <= 54) Then
                For i = 0 To ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX
                    SetPtn5Teki1_1_Hou_L_V1_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Visits every slot of every enemy, 0 to ch_Teki1_1_MAX by 0 to the slot MAX, and touches only
    ''' slots with active = 1.
    ''' </summary>
    Private Sub MoveTeki1_1_Hou_L_V1_Val0_0_0()
        Dim Kazu0 As Integer
        Dim Kazu1 As Integer

        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To ch_Teki1_1_Hou_L_V1_Val0_0_0_MAX
                If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                    ' dr is in radians, stored by PutTeki…. With dr = π/2, cos is 0 and sin is 1,
                    ' so the slot moves +9 in y and 0 in x.
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(Kazu0, Kazu1) * System.Math.Cos(ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1))
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(Kazu0, Kazu1) * System.Math.Sin(ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1))
                    ' The removal bounds lie 130 units outside WG and B270+WG in x, and 60 units
                    ' outside 0 and B480 in y.
                    If ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) <= -130 + WG Or ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) >= B270 + WG + 130 Or ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) >= B480 + 60 Then
                        ' A parked slot sits at x = B270+2550 and mid-height with zero speed.
                        ' PutTeki… overwrites this position only when one of its blocks matches.
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = B270 + 2550
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_active(Kazu0, Kazu1) = 0
                    End If
                    ' This contact test runs in the same pass even for a slot just parked above,
                    ' and it checks position only, not the active flag.
                    If ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) > 0 Then
                        ' Because of the Or, the test runs whenever the player is active or its
                        ' flag is still 0.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The contact box is 30 by 40, offset from the player's position. For
                            ' example, with Px = 100 and Py = 200, x must lie in 120 to 150 and y
                            ' in 230 to 270.
                            If ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the player flag is set. The slot stays active and keeps
                                    ' moving, so it can meet the box again on later passes.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next Kazu1
        Next Kazu0

    End Sub

End Class
