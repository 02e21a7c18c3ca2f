' Spawns per-index actions for the ch_Teki1_1 entries while background number 5 is active, and
' resets the two-dimensional ch_Item1_1 state arrays. Put_Teki1_1_Tama_No5 visits fixed index
' ranges and calls a Set routine for each index whose game time and position fall inside inclusive
' windows. After all the Set calls of one suffix, it calls the matching Move routine once, with no
' argument. Each Move therefore runs after its own Set calls and before the Set calls of the next
' group, so the call order of the groups is part of the behaviour. InitItem1_1 clears every item
' slot of every entry.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs through a fixed order of groups. Each group has one or more For loops over hard-coded
    ''' index ranges that call a Set routine, followed by one or two Move calls. Any other value of
    ''' m_Back_No skips the whole body, so no Set or Move routine is reached from here.
    ''' </summary>
    Private Sub Put_Teki1_1_Tama_No5()
        '背景(No=5)の時
        If m_Back_No = 5 Then
            ' One loop counter serves every For loop below. Each loop sets it from its own start
            ' value, so nothing carries over between groups.
            Dim i As Integer

            ' Indices 0–3 and 16–25 use a time window that ends at 3200. Index 56 uses a window
            ' that ends at 5200. With m_GameTime = 3500, only index 56 can still reach
            ' SetTeki1_1_C_V1_Val0_0_0.
            For i = 0 To 3
                ' VB's And does not short-circuit, so every comparison is evaluated for each i.
                ' The bounds are inclusive. With Py = 100 the index qualifies, but with Py = 99 it
                ' does not; the upper limit is B480 - 100.
                If m_GameTime >= 500 And m_GameTime <= 3200 And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_C_V1_Val0_0_0(i) '処理・・・
                End If
            Next i
            For i = 16 To 25
                If m_GameTime >= 500 And m_GameTime <= 3200 And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_C_V1_Val0_0_0(i) '処理・・・
                End If
            Next i
            ' A "For i = 56 To 56" loop runs exactly once. It lets the single entry 56 share the
            ' same condition layout as the range groups. Entry 56 appears in many of the groups
            ' below, so it can be handed several patterns in one call.
            For i = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_C_V1_Val0_0_0(i) '処理・・・
                End If
            Next i
            ' Called once after both C_V1 loops, so any entries set above are already set when it
            ' runs.
            Call MoveTeki1_1_C_V1_Val0_0_0()
            ' Indices 13–15 and entry 56 go through three consecutive groups: C_V2_Val0, C_V2_Val1
            ' and, for 56 only, C_V2_Val2. Each group is followed by its own Move call before the
            ' next group starts.
            For i = 13 To 15
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_C_V2_Val0_0_0(i) '処理・・・
                End If
            Next i
            For i = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_C_V2_Val0_0_0(i) '処理・・・
                End If
            Next i
            Call MoveTeki1_1_C_V2_Val0_0_0()
            For i = 13 To 15
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_C_V2_Val1_0_0(i) '処理・・・
                End If
            Next i
            For i = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_C_V2_Val1_0_0(i) '処理・・・
                End If
            Next i
            Call MoveTeki1_1_C_V2_Val1_0_0()
            For i = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_C_V2_Val2_0_0(i) '処理・・・
                End If
            Next i
            Call MoveTeki1_1_C_V2_Val2_0_0()
            ' Indices 30–35 are the only users of the C_V7 pattern here, with the same 500–5200
            ' time window and 100 lower Py bound as the preceding groups.
            For i = 30 To 35
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_C_V7_Val0_0_0(i) '処理・・・
                End If
            Next i
            Call MoveTeki1_1_C_V7_Val0_0_0()

            ' From this group on, most windows open at m_GameTime 200 instead of 500. With
            ' m_GameTime = 300, only the V36, Hou, Arm and Setuno groups can fire; every group
            ' with a 500 lower bound is skipped.
            For i = 13 To 19
                If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_V36_Val0_0_0(i) '処理・・・
                End If
            Next i
            For i = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_V36_Val0_0_0(i) '処理・・・
                End If
            Next i
            ' Two Move routines follow the single V36 Set routine. Both run on every pass through
            ' this branch, even if no index met the condition.
            Call MoveTeki1_1_V36_Val0_0_0()
            Call MoveTeki1_1_V36_Val0_0_1()
            For i = 4 To 12
                ' The Hou groups loosen the lower Py bound to 60. An entry at Py = 80 therefore
                ' qualifies here but not in the groups that require 100.
                If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_Hou_C_V1_Val0_0_0(i) '処理・・・
                End If
            Next i
            Call MoveTeki1_1_Hou_C_V1_Val0_0_0()
            ' Indices 26–29, 48–53 and 44–47 get both the L and R variants. Indices 36–39 and 54
            ' get only L, and 40–43 and 55 get only R.
            For i = 26 To 29
                If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_Hou_L_V1_Val0_0_0(i) '処理・・・
                    Call SetTeki1_1_Hou_R_V1_Val0_0_0(i)
                End If
            Next i
            For i = 36 To 39
                If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_Hou_L_V1_Val0_0_0(i) '処理・・・
                End If
            Next i
            For i = 40 To 43
                If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_Hou_R_V1_Val0_0_0(i) '処理・・・
                End If
            Next i
            For i = 48 To 53
                If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_Hou_L_V1_Val0_0_0(i) '処理・・・
                    Call SetTeki1_1_Hou_R_V1_Val0_0_0(i)
                End If
            Next i
            ' Indices 44–47 use a stricter lower Py bound of 160. An entry at Py = 100 passes the
            ' other Hou groups' 60 bound but is skipped here.
            For i = 44 To 47
                If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(i) >= 160 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_Hou_L_V1_Val0_0_0(i) '処理・・・
                    Call SetTeki1_1_Hou_R_V1_Val0_0_0(i)
                End If
            Next i
            For i = 54 To 54
                If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_Hou_L_V1_Val0_0_0(i) '処理・・・
                End If
            Next i
            For i = 55 To 55
                If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_Hou_R_V1_Val0_0_0(i) '処理・・・
                End If
            Next i
            ' Both L and R Move routines are called only after every L and R Set loop above has
            ' finished. The Set calls for all Hou index ranges are therefore in place before
            ' either Move runs.
            Call MoveTeki1_1_Hou_L_V1_Val0_0_0()
            Call MoveTeki1_1_Hou_R_V1_Val0_0_0()
            ' Only indices 44–47 receive the Arm pattern, with the lower Py bound back at 100. L
            ' and R are set as a pair under one condition.
            For i = 44 To 47
                If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_Arm_L_V1_Val0_0_0(i) '処理・・・
                    Call SetTeki1_1_Arm_R_V1_Val0_0_0(i)
                End If
            Next i
            Call MoveTeki1_1_Arm_L_V1_Val0_0_0()
            Call MoveTeki1_1_Arm_R_V1_Val0_0_0()
            ' The Setuno group repeats the Arm group's index range and condition exactly. Both
            ' patterns are set for the same entries in one pass.
            For i = 44 To 47
                If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_Setuno_L_V1_Val0_0_0(i) '処理・・・
                    Call SetTeki1_1_Setuno_R_V1_Val0_0_0(i)
                End If
            Next i
            Call MoveTeki1_1_Setuno_L_V1_Val0_0_0()
            Call MoveTeki1_1_Setuno_R_V1_Val0_0_0()
            ' From here on, most conditions also require Px to lie inclusively between 10 + WG and
            ' B270 - 10 + WG. An index inside the Py and time windows is still skipped when its Px
            ' falls outside that band.
            For i = 4 To 12
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                    ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                    ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_V18_108_En_C_Val0_0_0(i) '処理・・・
                End If
            Next i
            ' A single range 36–55 covers the indices that earlier groups split into separate
            ' L-only, R-only and paired ranges.
            For i = 36 To 55
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                    ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                    ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_V18_108_En_C_Val0_0_0(i) '処理・・・
                End If
            Next i
            For i = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                    ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                    ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_V18_108_En_C_Val0_0_0(i) '処理・・・
                End If
            Next i
            Call MoveTeki1_1_V18_108_En_C_Val0_0_0()
            ' Indices 13–15, 44–47 and 56 receive En_L and En_R together, first with Val0 and then
            ' with Val1. Each value set has its own pair of Move calls.
            For i = 13 To 15
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                    ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                    ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_V18_108_En_L_Val0_0_0(i) '処理・・・
                    Call SetTeki1_1_V18_108_En_R_Val0_0_0(i)
                End If
            Next i
            For i = 44 To 47
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                    ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                    ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_V18_108_En_L_Val0_0_0(i) '処理・・・
                    Call SetTeki1_1_V18_108_En_R_Val0_0_0(i)
                End If
            Next i
            For i = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                    ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                    ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_V18_108_En_L_Val0_0_0(i) '処理・・・
                    Call SetTeki1_1_V18_108_En_R_Val0_0_0(i)
                End If
            Next i
            Call MoveTeki1_1_V18_108_En_L_Val0_0_0()
            Call MoveTeki1_1_V18_108_En_R_Val0_0_0()
            For i = 13 To 15
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                    ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                    ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_V18_108_En_L_Val1_0_0(i) '処理・・・
                    Call SetTeki1_1_V18_108_En_R_Val1_0_0(i)
                End If
            Next i
            For i = 44 To 47
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                    ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                    ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_V18_108_En_L_Val1_0_0(i) '処理・・・
                    Call SetTeki1_1_V18_108_En_R_Val1_0_0(i)
                End If
            Next i
            For i = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                    ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                    ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_V18_108_En_L_Val1_0_0(i) '処理・・・
                    Call SetTeki1_1_V18_108_En_R_Val1_0_0(i)
                End If
            Next i
            Call MoveTeki1_1_V18_108_En_L_Val1_0_0()
            Call MoveTeki1_1_V18_108_En_R_Val1_0_0()
            ' The YW groups raise the lower Py bound to 180 while keeping the Px band. An entry at
            ' Py = 150 passes the En groups' 80 bound but not this one.
            For i = 13 To 15
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                    ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                    ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_YW_V2_Val0_0_0(i) '処理・・・
                End If
            Next i
            For i = 26 To 35
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                    ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                    ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_YW_V2_Val0_0_0(i) '処理・・・
                End If
            Next i
            For i = 44 To 47
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                    ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                    ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_YW_V2_Val0_0_0(i) '処理・・・
                End If
            Next i
            Call MoveTeki1_1_YW_V2_Val0_0_0()
            ' Only indices 26–35 reach the second YW pattern, Val1. Indices 13–15 and 44–47 stop
            ' at Val0.
            For i = 26 To 35
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                    ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                    ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_YW_V2_Val1_0_0(i) '処理・・・
                End If
            Next i
            Call MoveTeki1_1_YW_V2_Val1_0_0()
            For i = 48 To 53
                ' The GZ group checks no Px band, only time and a lower Py bound of 200. Indices
                ' 48–53 can therefore qualify anywhere horizontally.
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                (ch_Teki1_1_Py(i) >= 200 And ch_Teki1_1_Py(i) <= (B480 - 100)) Then
                    Call SetTeki1_1_GZ_V2_Val0_0_0(i) '処理・・・
                End If
            Next i
            Call MoveTeki1_1_GZ_V2_Val0_0_0()

            ' The BW pattern is built from four values. Val0 and Val1 cover 13–19 or 13–15, 26–35,
            ' 44–47 and 56. Val2 narrows to 13–15, 26–29 and 56, and Val3 to 13–15 and 56. Each
            ' value has its own Move call after its loops.
            For i = 13 To 19
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                ch_Teki1_1_Px(i) >= (10 + WG) And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_BW_V2_Val0_0_0(i) '処理・・・
                End If
            Next i
            For i = 26 To 35
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                    ch_Teki1_1_Px(i) >= (10 + WG) And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                    ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_BW_V2_Val0_0_0(i) '処理・・・
                End If
            Next i
            For i = 44 To 47
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                ch_Teki1_1_Px(i) >= (10 + WG) And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_BW_V2_Val0_0_0(i) '処理・・・
                End If
            Next i
            For i = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                    ch_Teki1_1_Px(i) >= (10 + WG) And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                    ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_BW_V2_Val0_0_0(i) '処理・・・
                End If
            Next i
            Call MoveTeki1_1_BW_V2_Val0_0_0()
            For i = 13 To 15
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                ch_Teki1_1_Px(i) >= (10 + WG) And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_BW_V2_Val1_0_0(i) '処理・・・
                End If
            Next i
            For i = 26 To 35
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                ch_Teki1_1_Px(i) >= (10 + WG) And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_BW_V2_Val1_0_0(i) '処理・・・
                End If
            Next i
            For i = 44 To 47
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                ch_Teki1_1_Px(i) >= (10 + WG) And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_BW_V2_Val1_0_0(i) '処理・・・
                End If
            Next i
            For i = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                ch_Teki1_1_Px(i) >= (10 + WG) And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_BW_V2_Val1_0_0(i) '処理・・・
                End If
            Next i
            Call MoveTeki1_1_BW_V2_Val1_0_0()
            For i = 13 To 15
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                ch_Teki1_1_Px(i) >= (10 + WG) And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_BW_V2_Val2_0_0(i) '処理・・・
                End If
            Next i
            For i = 26 To 29
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                ch_Teki1_1_Px(i) >= (10 + WG) And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_BW_V2_Val2_0_0(i) '処理・・・
                End If
            Next i
            For i = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                ch_Teki1_1_Px(i) >= (10 + WG) And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_BW_V2_Val2_0_0(i) '処理・・・
                End If
            Next i
            Call MoveTeki1_1_BW_V2_Val2_0_0()
            For i = 13 To 15
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                ch_Teki1_1_Px(i) >= (10 + WG) And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_BW_V2_Val3_0_0(i) '処理・・・
                End If
            Next i
            For i = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And
                ch_Teki1_1_Px(i) >= (10 + WG) And ch_Teki1_1_Px(i) <= (B270 - 10 + WG) And
                ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= (B480 - 100) Then
                    Call SetTeki1_1_BW_V2_Val3_0_0(i) '処理・・・
                End If
            Next i
            ' Last Move call. It still runs when m_GameTime is outside every window, as do all the
            ' other Move calls in this branch.
            Call MoveTeki1_1_BW_V2_Val3_0_0()
        End If
    End Sub


    ''' <summary>
    ''' Resets the item slots of every ch_Teki1_1 entry and the shared speed value. Every Active
    ''' flag is back at zero afterwards.
    ''' </summary>
    Private Sub InitItem1_1()
        Dim i As Integer
        Dim j As Integer
        ' Both bounds are inclusive. The loops touch (ch_Teki1_1_MAX + 1) × (ch_Item1_1_MAX + 1)
        ' slots, so each array must have at least those upper bounds in both dimensions.
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Item1_1_MAX
                ' x and y get fixed non-zero values rather than zero. All the other per-slot
                ' values below are cleared to zero.
                ch_Item1_1_x(i, j) = -5550
                ch_Item1_1_y(i, j) = 5550
                ch_Item1_1_dx(i, j) = 0
                ch_Item1_1_dy(i, j) = 0
                ch_Item1_1_cnt1_1(i, j) = 0
                ch_Item1_1_cn1_1(i, j) = 0
                ch_Item1_1_drt1_1(i, j) = 0
                ch_Item1_1_dr1_1(i, j) = 0
                ch_Item1_1_acnt(i, j) = 0
                ch_Item1_1_acn(i, j) = 0
                ' Both Active and Active2 are cleared for each slot, along with all counters and
                ' direction values.
                ch_Item1_1_Active(i, j) = 0
                ch_Item1_1_Active2(i, j) = 0
            Next j
        Next i
        ' Reset once after the loops, because this value is a single field rather than a per-slot
        ' array.
        ch_Item1_1_Jiki1_1_Speed = 0
    End Sub

End Class
