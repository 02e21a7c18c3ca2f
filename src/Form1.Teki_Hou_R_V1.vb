' Spawns, moves and retires a family of straight-flying enemy shots, stored in parallel arrays
' indexed by enemy number and shot slot. SetTeki1_1_Hou_R_V1_Val0_0_0 advances a per-enemy counter
' and uses it to pick which slot to fire. PutTeki1_1_Hou_R_V1_Val0_0_0 then places that slot on a
' circle around the enemy for the current m_Back_No stage and gives it the launch angle as its
' heading. MoveTeki1_1_Hou_R_V1_Val0_0_0 steps every active shot along its heading, parks and
' frees shots that leave the play area, and sets ch_Jiki1_1_BonBon when a shot enters the player's
' box. The active flag connects the two halves: Put fills a slot only while it is 0 and sets it to
' 1, and Move acts only on slots at 1 and returns them to 0.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Teki1_1_Hou_R_V1_Val0.vb"
    'ａｃｔｉｖｅ
    Private Sub PutTeki1_1_Hou_R_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' Only an inactive slot is filled. If a spawn tick arrives while that slot's previous shot
        ' is still flying, the tick is skipped and the flying shot is not restarted.
        If ch_Teki1_1_Hou_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Each stage has its own enemy index ranges. In each case the shot starts at the
            ' enemy's Px/Py plus fixed offsets and offsets scaled by Rt1_2 to Rt1_4, then adds a
            ' radius times cos/sin of the launch angle. This puts the shot on the rim of a circle,
            ' already pointing the way it will travel. Example: with Rt1_10 = 20 the angle is 90 -
            ' 30 = 60 degrees, so the rim term below adds 101 * 0.5 = 50.5 to x and about 87.5 to
            ' y.
            If m_Back_No = 1 Then
                If Kazu0 >= 16 And Kazu0 <= 19 Then
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 + 75 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 3.3 * ch_Teki1_1_Rt1_2(Kazu0) + 17 + 35 + 101 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 51 + 20 - 2 * ch_Teki1_1_Rt1_3(Kazu0) - 46 + 79 + 37 + 40 + 101 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ' dr is written only for slots 0 to 19. A higher slot index still gets new x
                    ' and y but keeps its previous heading.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
                If Kazu0 >= 34 And Kazu0 <= 36 Then
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 21 + 36 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 4.4 * ch_Teki1_1_Rt1_3(Kazu0) + 20 + 16 + 61 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 26 - 61 - 40 + 4 * ch_Teki1_1_Rt1_4(Kazu0) + 102 + 30 + 61 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
                If Kazu0 >= 43 And Kazu0 <= 47 Then
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 4.3 * ch_Teki1_1_Rt1_4(Kazu0) + 25 + 15 + 42 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 40 - 94 + 77 + 30 + 42 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
            End If
            If m_Back_No = 2 Then
                If Kazu0 >= 40 And Kazu0 <= 42 Then
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 4.7 * ch_Teki1_1_Rt1_3(Kazu0) + 25 + 25 + 75 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 48 - 42 - 61 + 78 + 35 + 75 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
                ' Index 43 is also in stage 1's range 43 to 47, but the m_Back_No test keeps the
                ' two formulas apart.
                If Kazu0 >= 43 And Kazu0 <= 46 Then
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 1.4 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 5.9 * ch_Teki1_1_Rt1_4(Kazu0) + 20 + 30 + 67 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 44 - 65 + 78 + 40 + 67 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
            End If
            If m_Back_No = 3 Then
                If Kazu0 >= 10 And Kazu0 <= 25 Then
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + ch_Teki1_1_Rt1_2(Kazu0) + 3.8 * ch_Teki1_1_Rt1_3(Kazu0) + 20 + 20 + 54 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 27 - 43 + 5 + 35 + 54 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
                If Kazu0 = 39 Then
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 2.2 * ch_Teki1_1_Rt1_2(Kazu0) + 70 + 30 + 89 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 60 + 3 + 37 + 40 + 89 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
            End If
            If m_Back_No = 4 Then
                If Kazu0 >= 10 And Kazu0 <= 12 Then
                    ' Here the angle is 90 + 1.5 * Rt1_10, so a growing Rt1_10 swings the shot the
                    ' opposite way from the other cases. With Rt1_10 = 20 the angle is 120
                    ' degrees, giving a rim offset of 120 * -0.5 = -60 in x and about 103.9 in y.
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 120 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 30 + 120 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
                If Kazu0 >= 28 And Kazu0 <= 31 Then
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 + 80 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 43 + 37 + 84 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 48 - 26 - 20 - 118 + 82 + 34 + 84 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
            End If
            If m_Back_No = 5 Then
                If Kazu0 >= 26 And Kazu0 <= 29 Then
                    ' This case uses a 60 degree base angle and a 212 radius. With Rt1_10 = 0 the
                    ' shot starts 106 along +x and about 183.6 along +y from the offset point.
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 3 + 18 + 6 + 18 + 212 * Math.Cos((60 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 + 127 + 212 * Math.Sin((60 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (60 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
                If Kazu0 >= 40 And Kazu0 <= 43 Then
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 106 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 40 + 106 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
                If Kazu0 >= 44 And Kazu0 <= 47 Then
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 42 + 57 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 1.6 * ch_Teki1_1_Rt1_3(Kazu0) + 37 + 20 + 90 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 43 - 23 - 102 + 148 - 35 + 35 + 90 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
                If Kazu0 >= 48 And Kazu0 <= 53 Then
                    ' The angle here comes from Rt1_2 and Rt1_3, not Rt1_10. With Rt1_2 = 5 and
                    ' Rt1_3 = 0 it is -30 + 30 = 0 degrees, so the shot starts 88 along +x and
                    ' travels only in x.
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 3 + 12 + 12 + 88 * Math.Cos((-30 + 6 * ch_Teki1_1_Rt1_2(Kazu0) + 6 * ch_Teki1_1_Rt1_3(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 58 + 88 * Math.Sin((-30 + 6 * ch_Teki1_1_Rt1_2(Kazu0) + 6 * ch_Teki1_1_Rt1_3(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (-30 + 6 * ch_Teki1_1_Rt1_2(Kazu0) + 6 * ch_Teki1_1_Rt1_3(Kazu0)) * Math.PI / 180
                    End If
                End If
                If Kazu0 = 55 Then
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 106 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 40 + 106 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
            End If
            ' Speed is 9 on both axes, so each move adds 9*cos(dr) to x and 9*sin(dr) to y, a step
            ' length of 9 in any direction. The remaining fields are reset so that nothing from
            ' the slot's previous use carries over.
            ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
            ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
            ch_Teki1_1_Hou_R_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_R_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_R_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Hou_R_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_R_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting active to 1 hands the slot to MoveTeki1_1_Hou_R_V1_Val0_0_0, which starts
            ' moving it on its next pass.
            ch_Teki1_1_Hou_R_V1_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Fires slot i when the enemy's counter equals i + 3 * i, that is 4 * i. For example, slot 3
    ''' fires at count 12. The spawn is still skipped if that slot is busy.
    ''' </summary>
    Private Sub SetPtn1Teki1_1_Hou_R_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) = i + 3 * i Then
            PutTeki1_1_Hou_R_V1_Val0_0_0(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Fires slot i when the counter equals 5 * i, so slots launch one every five counts: slot 1 at
    ''' 5, slot 2 at 10, and so on.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_Hou_R_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_Hou_R_V1_Val0_0_0(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Works on one enemy index per call. The counter advances before any check, then every slot is
    ''' offered its tick. Slot j's tick comes at count 5 * j, so only slots up to 19 can fire before
    ''' the counter wraps at 95, and one full cycle takes 95 calls. Each stage's index ranges are
    ''' the same ones Put has formulas for, so a slot launched from here always gets a position.
    ''' </summary>
    Private Sub SetTeki1_1_Hou_R_V1_Val0_0_0(ByVal Kazu0 As Integer)
        ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            If (Kazu0 >= 16 And Kazu0 <= 19) Or (Kazu0 >= 34 And Kazu0 <= 36) Or (Kazu0 >= 43 And Kazu0 <= 47) Then
                For j As Integer = 0 To ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX
                    SetPtn5Teki1_1_Hou_R_V1_Val0_0_0(Kazu0, j)
                Next
                ' The reset comes after the loop, so at count 95 that count's slot fires before
                ' the counter goes back to 0.
                If ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 2 Then
            ' The two ranges together form one run, 40 to 46, split only because Put uses a
            ' different formula for each part.
            If (Kazu0 >= 40 And Kazu0 <= 42) Or (Kazu0 >= 43 And Kazu0 <= 46) Then
                For j As Integer = 0 To ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX
                    SetPtn5Teki1_1_Hou_R_V1_Val0_0_0(Kazu0, j)
                Next
                If ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 3 Then
            If Kazu0 = 39 Or (Kazu0 >= 10 And Kazu0 <= 25) Then
                For j As Integer = 0 To ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX
                    SetPtn5Teki1_1_Hou_R_V1_Val0_0_0(Kazu0, j)
                Next
                If ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 4 Then
            If (Kazu0 >= 10 And Kazu0 <= 12) Or (Kazu0 >= 28 And Kazu0 <= 31) Then
                For j As Integer = 0 To ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX
                    SetPtn5Teki1_1_Hou_R_V1_Val0_0_0(Kazu0, j)
                Next
                If ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 5 Then
            ' The run 44 to 53 covers both Put cases, 44 to 47 and 48 to 53.
            If (Kazu0 >= 26 And Kazu0 <= 29) Or (Kazu0 >= 40 And Kazu0 <= 43) Or (Kazu0 >= 44 And Kazu0 <= 53) Or Kazu0 = 55 Then
                For j As Integer = 0 To ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX
                    SetPtn5Teki1_1_Hou_R_V1_Val0_0_0(Kazu0, j)
                Next
                If ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs over every enemy and every slot on each call, but moves and tests only slots that Put
    ''' has marked active.
    ''' </summary>
    Private Sub MoveTeki1_1_Hou_R_V1_Val0_0_0()
        For j As Integer = 0 To ch_Teki1_1_MAX
            For i As Integer = 0 To ch_Teki1_1_Hou_R_V1_Val0_0_0_MAX
                If ch_Teki1_1_Hou_R_V1_Val0_0_0_active(j, i) = 1 Then
                    ' dr is in radians. With dr at 90 degrees (about 1.571) and speed 9, a shot
                    ' gains about 9 in y and almost nothing in x per call.
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_x(j, i) += (ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(j, i) * Math.Cos(ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(j, i)))
                    ch_Teki1_1_Hou_R_V1_Val0_0_0_y(j, i) += (ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(j, i) * Math.Sin(ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(j, i)))
                    ' A shot is retired only after it passes a margin outside the area. The
                    ' margins are 130 left of WG, 130 right of B270 + WG, 60 above y = 0 and 60
                    ' below B480.
                    If ch_Teki1_1_Hou_R_V1_Val0_0_0_x(j, i) <= -130 + WG Or ch_Teki1_1_Hou_R_V1_Val0_0_0_x(j, i) >= B270 + WG + 130 _
                            Or ch_Teki1_1_Hou_R_V1_Val0_0_0_y(j, i) <= -60 Or ch_Teki1_1_Hou_R_V1_Val0_0_0_y(j, i) >= B480 + 60 Then
                        ' A retired shot is parked at a far x and mid-height y with zero speed.
                        ' Clearing active frees the slot for the next Put.
                        ch_Teki1_1_Hou_R_V1_Val0_0_0_x(j, i) = B270 + 2550
                        ch_Teki1_1_Hou_R_V1_Val0_0_0_y(j, i) = (B480 - 10) / 2
                        ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(j, i) = 0
                        ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(j, i) = 0
                        ch_Teki1_1_Hou_R_V1_Val0_0_0_active(j, i) = 0
                    End If
                    ' Only shots with a positive x are tested against the player.
                    If ch_Teki1_1_Hou_R_V1_Val0_0_0_x(j, i) > 0 Then
                        ' The test runs when the player is active, or when the player has not
                        ' already been hit.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The player's hit box spans Px+20 to Px+50 in x and Py+30 to Py+70 in
                            ' y. With Px = 100 and Py = 200, a shot at (130, 250) hits. A hit only
                            ' sets ch_Jiki1_1_BonBon to 1; the shot stays active and keeps moving.
                            If ch_Teki1_1_Hou_R_V1_Val0_0_0_x(j, i) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Hou_R_V1_Val0_0_0_x(j, i) <= ch_Jiki1_1_Px + 50 Then  '=ＯＫ
                                If ch_Teki1_1_Hou_R_V1_Val0_0_0_y(j, i) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Hou_R_V1_Val0_0_0_y(j, i) <= ch_Jiki1_1_Py + 70 Then  '=ＯＫ
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub
#End Region

End Class
