' Spawns, steers and retires a grid of shots fired by enemies, and tests each shot against the
' player. Rows of the grid are enemy numbers (Kazu0) and columns are shot slots (Kazu1): slots
' 0–19 form a left group and slots 20–39 form a mirrored right group. SetTeki1_1_C_V2_Val1_0_0
' advances a counter for each enemy, and through SetPtn5 it calls PutTeki to arm one mirrored pair
' of slots every 5 counts. MoveTeki then moves every active slot once per call, bending the two
' groups in opposite directions, and frees slots that leave the field. Everything is keyed on
' m_Back_No, which chooses which enemy numbers fire and where their shots start relative to
' ch_Teki1_1_Px/Py.
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
    
    ''' <summary>
    ''' Arms slot (Kazu0, Kazu1) with a start point, speed 10 and heading PI/2. The start point
    ''' depends on the current m_Back_No and on whether the slot is in the left group (0–19) or the
    ''' right group (20–39).
    ''' </summary>
    Private Sub PutTeki1_1_C_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' Only a free slot is armed; a slot still in flight is left untouched, so a pattern step
        ' that reaches a busy slot just skips it.
        If ch_Teki1_1_C_V2_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                ' In every stage the left and right start points are mirrored about Px+15. Example
                ' with Px=200, Rt1_2=10, Rt1_3=2: the offset is 30+7+9=46, so slot 3 gets x=169
                ' and slot 23 gets x=261, both 46 away from 215.
                If Kazu0 >= 43 And Kazu0 <= 47 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to Px - 15 - 0.7*Rt1_2 - 4.5*Rt1_3; y reduces to Py + 38 for
                        ' both groups.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 40 + 120
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' Reduces to Px + 45 + 0.7*Rt1_2 + 4.5*Rt1_3, the mirror of the left-group
                        ' x.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 40 + 120
                    End If
                End If
                ' Enemy 56 fires in every stage with a fixed spread and no Rt1_2/Rt1_3 terms; here
                ' x = Px+15 ∓ 36 and y = Py + 8.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 36
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 173
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 36
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 173
                    End If
                End If
            End If
            If m_Back_No = 2 Then
                If Kazu0 >= 28 And Kazu0 <= 33 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to Px - 30 - 0.5*Rt1_2, and the right group mirrors it as Px +
                        ' 60 + 0.5*Rt1_2.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 45
                        ' Reduces to Py + 35 - 4*Rt1_3, so a larger Rt1_3 raises both groups
                        ' equally; for example, Rt1_3 = 5 gives Py + 15.
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0) + 200
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 45
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 26 - 154 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0) + 200
                    End If
                End If
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Enemy 56 in stage 2: x = Px+15 ∓ 38 and y = Py + 132.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 38
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 297
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 38
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 297
                    End If
                End If
            End If
            If m_Back_No = 3 Then
                If Kazu0 >= 20 And Kazu0 <= 25 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to Px - 10 - 0.5*Rt1_2, with the right twin at Px + 40 +
                        ' 0.5*Rt1_2; y on both sides is Py + 88.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 44 + 19 + 50
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 44 + 19 + 50
                    End If
                End If
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Enemy 56 in stage 3: x = Px+15 ∓ 56 and y = Py + 58.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 56
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 223
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 56
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 223
                    End If
                End If
            End If
            ' Stage 4 arms shots only for enemy 56, at x = Px+15 ∓ 90 and y = Py + 46.
            If m_Back_No = 4 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 90
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 221
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 90
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 221
                    End If
                End If
            End If
            If m_Back_No = 5 Then
                If Kazu0 >= 13 And Kazu0 <= 15 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to Px - 30 - 1.6*Rt1_2 - 1.8*Rt1_3, and the right group mirrors
                        ' it as Px + 60 + 1.6*Rt1_2 + 1.8*Rt1_3.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 1.6 * ch_Teki1_1_Rt1_2(Kazu0) - 1.8 * ch_Teki1_1_Rt1_3(Kazu0) + 45
                        ' Reduces to Py + 78 for both groups.
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 3 - 138 + 300
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 1.8 * ch_Teki1_1_Rt1_3(Kazu0) + 45
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 3 - 138 + 300
                    End If
                End If
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Enemy 56 in stage 5 has the widest fixed spread: x = Px+15 ∓ 100 and y =
                        ' Py + 74.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 100
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 239
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 100
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 239
                    End If
                End If
            End If
            ' Speed and heading are set in every stage and for every enemy number. MoveTeki
            ' multiplies dx by Cos and dy by Sin of the heading, so 10 means 10 units per move. At
            ' PI/2, Cos is about 0 and Sin is 1, so the first moves change only y.
            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 10
                ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 10
            End If
            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = System.Math.PI / 2
            End If
            ' drt is the tick counter MoveTeki uses to schedule turning. Starting it at 0 makes
            ' the first move tick 1, which falls inside the straight phase.
            ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ' These per-slot values are reset on every arming, so nothing from the slot's previous
            ' flight carries over.
            ch_Teki1_1_C_V2_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V2_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting active last marks the slot live for MoveTeki. Until the slot leaves the
            ' field, further PutTeki calls on it do nothing.
            ch_Teki1_1_C_V2_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Arms the single slot i when the enemy's counter equals 5*i; for example, slot 4 is armed at
    ''' count 20.
    ''' </summary>
    Private Sub SetPtn1Teki1_1_C_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val1_0_0(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Arms the mirrored pair i and 20+i when the counter equals 5*i; for example, count 35 arms
    ''' slots 7 and 27. SetTeki uses this pattern in every stage.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_C_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val1_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val1_0_0(Kazu0, 20 + i)
        End If
    End Sub
    ''' <summary>
    ''' Arms the same pair as SetPtn5 but on a 3-count spacing, so count 12 arms slots 4 and 24.
    ''' </summary>
    Private Sub SetPtn3Teki1_1_C_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_C_V2_Val1_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val1_0_0(Kazu0, 20 + i)
        End If
    End Sub
   ''' <summary>
   ''' Runs one firing step for enemy Kazu0. The counter rises by one per call, and each multiple of
   ''' 5 arms one mirrored pair through SetPtn5. When the counter reaches 95 it wraps to 0, so one
   ''' cycle releases pairs 1 to 19, one pair every 5 calls.
   ''' </summary>
   Private Sub SetTeki1_1_C_V2_Val1_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer
        ' The counter is incremented before the checks, so after a reset to 0 it next reads 1.
        ' That means pair 0/20 matches only if the counter was below 0. The counter also advances
        ' for enemies that the current stage does not fire from.
        ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            ' These enemy ranges match the ones in PutTeki; an enemy outside them only advances
            ' its counter.
            If (Kazu0 >= 43 And Kazu0 <= 47) Or Kazu0 = 56 Then
                ' At most one value of i matches a given count, so each call arms at most one
                ' pair.
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val1_0_0(Kazu0, i)
                Next
                ' At count 95, pair 19 has just been armed (5*19=95) before the reset. The next
                ' cycle reads 1 first, so pair 1/21 comes 5 calls later.
                If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) >= 19 * 5 Then
                    ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        ' Stages 2, 3 and 5 use the same schedule as stage 1; only the set of firing enemies
        ' differs.
        If m_Back_No = 2 Then
            If (Kazu0 >= 28 And Kazu0 <= 33) Or Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val1_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) >= 19 * 5 Then
                    ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 3 Then
            If (Kazu0 >= 20 And Kazu0 <= 25) Or Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val1_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) >= 19 * 5 Then
                    ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        ' Stage 4 runs the schedule for enemy 56 alone.
        If m_Back_No = 4 Then
            If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val1_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) >= 19 * 5 Then
                    ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 5 Then
            If (Kazu0 >= 13 And Kazu0 <= 15) Or Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val1_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) >= 19 * 5 Then
                    ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Advances every active slot by one step. The heading is turned by the stage's schedule, the
    ''' shot moves along it, slots that leave the play area are parked and freed, and a hit on the
    ''' player is flagged.
    ''' </summary>
    Private Sub MoveTeki1_1_C_V2_Val1_0_0()
        Dim Kazu0, Kazu1 As Integer
        ' Both loop bounds must stay inside the sizes of the per-slot arrays. The left/right split
        ' below covers slots 0–39 only.
        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                ' Inactive slots are skipped, so parked shots neither move nor collide.
                If ch_Teki1_1_C_V2_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                    If m_Back_No = 1 Then
                        ' Turning applies only to enemies that fire in the current stage. A slot
                        ' whose enemy is outside this set keeps its heading and still moves in a
                        ' straight line.
                        If (Kazu0 >= 43 And Kazu0 <= 47) Or Kazu0 = 56 Then
                            ' drt counts move ticks since arming or since the last wrap at 401.
                            ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) += 1
                            If Kazu1 >= 0 And Kazu1 <= 19 Then
                                ' Ticks 1–11 hold the heading at PI/2, so each shot first travels
                                ' 11 steps straight: 110 units in y at speed 10.
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 11 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = System.Math.PI / 2
                                End If
                                ' From tick 12 the left group's heading decreases by 0.8 degrees
                                ' per tick. After tick 74 it has turned 63*0.8 = 50.4 degrees, to
                                ' a heading of 39.6 degrees, so Cos is no longer near 0 and x
                                ' starts to change.
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 12 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 74 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) -= Math.PI / 180 * 0.8
                                End If
                                ' The same turn rate continues. By tick 400 the total turn is
                                ' 389*0.8 = 311.2 degrees, close to a full loop.
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 400 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) -= Math.PI / 180 * 0.8
                                End If
                                ' At tick 401 no turn is applied and the counter returns to 0. The
                                ' next tick reads 1, which snaps the heading back to PI/2 and
                                ' repeats the whole course.
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 401 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
                                End If
                            End If
                            ' The right group turns by the same amounts with the opposite sign.
                            ' Since Cos(90°+t) = -Cos(90°-t) and the Sin values are equal, twin
                            ' slots i and 20+i trace paths mirrored about their shared centre x.
                            If Kazu1 >= 20 And Kazu1 <= 39 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 11 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = System.Math.PI / 2
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 12 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 74 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) += Math.PI / 180 * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 400 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) += Math.PI / 180 * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 401 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
                                End If
                            End If
                        End If
                    End If
                    ' Stage 2 uses the identical turning schedule for its own enemy set.
                    If m_Back_No = 2 Then
                        If (Kazu0 >= 28 And Kazu0 <= 33) Or Kazu0 = 56 Then
                            ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) += 1
                            If Kazu1 >= 0 And Kazu1 <= 19 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 11 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = System.Math.PI / 2
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 12 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 74 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) -= Math.PI / 180 * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 400 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) -= Math.PI / 180 * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 401 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
                                End If
                            End If
                            If Kazu1 >= 20 And Kazu1 <= 39 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 11 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = System.Math.PI / 2
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 12 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 74 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) += Math.PI / 180 * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 400 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) += Math.PI / 180 * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 401 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
                                End If
                            End If
                        End If
                    End If
                    If m_Back_No = 3 Then
                        If (Kazu0 >= 20 And Kazu0 <= 25) Or Kazu0 = 56 Then
                            ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) += 1
                            If Kazu1 >= 0 And Kazu1 <= 19 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 11 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = System.Math.PI / 2
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 12 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 74 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) -= Math.PI / 180 * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 400 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) -= Math.PI / 180 * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 401 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
                                End If
                            End If
                            If Kazu1 >= 20 And Kazu1 <= 39 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 11 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = System.Math.PI / 2
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 12 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 74 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) += Math.PI / 180 * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 400 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) += Math.PI / 180 * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 401 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
                                End If
                            End If
                        End If
                    End If
                    ' Stage 4 turns only the shots of enemy 56.
                    If m_Back_No = 4 Then
                        If (Kazu0 = 56) Then
                            ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) += 1
                            If Kazu1 >= 0 And Kazu1 <= 19 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 11 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = System.Math.PI / 2
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 12 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 74 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) -= Math.PI / 180 * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 400 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) -= Math.PI / 180 * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 401 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
                                End If
                            End If
                            If Kazu1 >= 20 And Kazu1 <= 39 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 11 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = System.Math.PI / 2
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 12 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 74 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) += Math.PI / 180 * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 400 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) += Math.PI / 180 * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 401 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
                                End If
                            End If
                        End If
                    End If
                    ' Stage 5 uses the same schedule for enemies 13–15 and 56.
                    If m_Back_No = 5 Then
                        If (Kazu0 >= 13 And Kazu0 <= 15) Or Kazu0 = 56 Then
                            ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) += 1
                            If Kazu1 >= 0 And Kazu1 <= 19 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 11 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = System.Math.PI / 2
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 12 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 74 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) -= Math.PI / 180 * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 400 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) -= Math.PI / 180 * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 401 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
                                End If
                            End If
                            If Kazu1 >= 20 And Kazu1 <= 39 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 11 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = System.Math.PI / 2
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 12 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 74 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) += Math.PI / 180 * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) <= 400 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) += Math.PI / 180 * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) >= 401 Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
                                End If
                            End If
                        End If
                    End If
                    'x
                    ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) * System.Math.Cos(ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1))
                    'y
                    ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) * System.Math.Sin(ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1))
                    'x,y
                    If ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) <= -130 + WG Or ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) >= B270 + WG + 130 Or ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) >= B480 + 60 Then
                        ' A shot more than 130 beyond the x limits (WG and B270+WG) or 60 beyond
                        ' the y limits (0 and B480) is parked far to the right, at x = B270+2550
                        ' and mid-height, with zero speed.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = B270 + 2550
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 0
                        ' Clearing active frees the slot so PutTeki can arm it again at a later
                        ' pattern step.
                        ch_Teki1_1_C_V2_Val1_0_0_active(Kazu0, Kazu1) = 0
                    End If
                    ' Hit test against the player, run on every move for each active slot; only
                    ' shots at a positive x are tested.
                    If ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) > 0 Then
                        ' The test goes ahead while the player is active, or while the player's
                        ' BonBon flag is still 0.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box spans Px+20 to Px+50 in x and Py+30 to Py+70 in y, a 30
                            ' by 40 area. For example, with the player at Px=100, Py=200, a shot
                            ' at (130, 240) is inside.
                            If ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the player's flag is set; the shot stays active and
                                    ' keeps moving.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub
End Class
