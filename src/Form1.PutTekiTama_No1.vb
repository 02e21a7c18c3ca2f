' Runs once per call while background 1 is active: for fixed ranges of enemy slots it starts
' bullet patterns, then advances each pattern's bullets. A slot fires a pattern only when
' m_GameTime is inside that pattern's window and the slot's ch_Teki1_1_Py, and for later patterns
' also ch_Teki1_1_Px offset by WG, lies inside a band measured against B480 and B270. Each
' pattern's Set calls run before its Move call, so a bullet launched in a call is also moved in
' that same call. Move calls sit outside every time and position test, so bullets already fired
' keep moving after their window closes.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    '----------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Fires each enemy group's patterns, then moves that pattern's bullets. Every bound is
    ''' inclusive. An index listed in several groups gets each of those patterns in the same call.
    ''' </summary>
    Private Sub Put_Teki1_1_Tama_No1()
        ' Leaving here skips the Move calls as well, so no bullet from these patterns advances
        ' during a call on another background.
        If m_Back_No <> 1 Then Exit Sub
        For I = 0 To 15
            ' VB's And does not short-circuit, so ch_Teki1_1_Py(I) is read even outside the time
            ' window, and every listed slot index must exist in the array. Index 56 is the highest
            ' used, so the arrays need at least 57 entries. Example: a slot at Py 99 never fires,
            ' one at Py 100 does.
            If m_GameTime >= 500 And m_GameTime <= 3200 And (ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_C_V1_Val0_0_0(I)
        Next I
        For I = 28 To 33
            If m_GameTime >= 500 And m_GameTime <= 3200 And (ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_C_V1_Val0_0_0(I)
        Next I
        For I = 34 To 36
            If m_GameTime >= 500 And m_GameTime <= 3200 And (ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_C_V1_Val0_0_0(I)
        Next I
        ' Runs once, after slots 0 to 15, 28 to 33 and 34 to 36 have had their chance to fire this
        ' pattern.
        MoveTeki1_1_C_V1_Val0_0_0()
        '---------------------------------------------------------------------------------
        For I = 34 To 36
            ' Slots 34 to 36 use a window ending at 3200 for the previous pattern but 5200 here,
            ' so windows belong to the pattern, not to the slot.
            If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_C_V2_Val0_0_0(I)
        Next I
        For I = 43 To 47
            If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_C_V2_Val0_0_0(I)
        Next I
        For I = 56 To 56
            If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_C_V2_Val0_0_0(I)
        Next I
        MoveTeki1_1_C_V2_Val0_0_0()
        '---------------------------------------------------------------------------------
        For I = 43 To 47
            ' Same slots as the previous pattern but with a higher Py floor of 150. Example: a
            ' slot at Py 170 fires V2_Val0 and V2_Val1 but not V2_Val2, whose floor is 200.
            If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(I) >= 150 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_C_V2_Val1_0_0(I)
        Next I
        For I = 56 To 56
            If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(I) >= 150 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_C_V2_Val1_0_0(I)
        Next I
        MoveTeki1_1_C_V2_Val1_0_0()
        '---------------------------------------------------------------------------------
        For I = 43 To 47
            If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(I) >= 200 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_C_V2_Val2_0_0(I)
        Next I
        MoveTeki1_1_C_V2_Val2_0_0()
        '---------------------------------------------------------------------------------
        For I = 56 To 56
            ' Slot 56 alone receives this pattern and the next two, all under the same window and
            ' Py band.
            If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_C_V3_Val0_0_0(I)
        Next I
        MoveTeki1_1_C_V3_Val0_0_0()
        '---------------------------------------------------------------------------------
        For I = 56 To 56
            If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_C_V5_Val0_0_0(I)
        Next I
        MoveTeki1_1_C_V5_Val0_0_0()
        '---------------------------------------------------------------------------------
        For I = 56 To 56
            If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_CLR_V10_Val0_0_0(I)
        Next I
        MoveTeki1_1_CLR_V10_Val0_0_0()
        '---------------------------------------------------------------------------------
        For I = 34 To 36
            ' Both GZ patterns share one test, so they always start together for a given slot.
            ' Here the window ends at 3200; for slots 43 to 47 below it ends at 5200.
            If m_GameTime >= 500 And m_GameTime <= 3200 And (ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B480 - 100) Then
                SetTeki1_1_GZ_V2_Val0_0_0(I)
                SetTeki1_1_GZ_V2_Val1_0_0(I)
            End If
        Next I
        For I = 43 To 47
            If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B480 - 100) Then
                SetTeki1_1_GZ_V2_Val0_0_0(I)
                SetTeki1_1_GZ_V2_Val1_0_0(I)
            End If
        Next I
        ' The paired GZ patterns are moved one after the other, after both slot groups have fired.
        MoveTeki1_1_GZ_V2_Val0_0_0()
        MoveTeki1_1_GZ_V2_Val1_0_0()
        '---------------------------------------------------------------------------------
        For I = 34 To 36
            If m_GameTime >= 500 And m_GameTime <= 3200 And (ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B480 - 100) Then
                SetTeki1_1_GZ_B_V2_Val0_0_0(I)
                SetTeki1_1_GZ_B_V2_Val1_0_0(I)
            End If
        Next I
        ' Only slots 34 to 36 feed the GZ_B pair, and only up to time 3200.
        MoveTeki1_1_GZ_B_V2_Val0_0_0()
        MoveTeki1_1_GZ_B_V2_Val1_0_0()
        '---------------------------------------------------------------------------------
        For I = 28 To 33
            ' The window for this pattern opens earlier, at 200, and closes at 4200 for slots 28
            ' to 33 but at 5200 for the other two groups.
            If m_GameTime >= 200 And m_GameTime <= 4200 And (ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_V36_Val0_0_0(I)
        Next I
        For I = 43 To 47
            If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_V36_Val0_0_0(I)
        Next I
        For I = 56 To 56
            If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_V36_Val0_0_0(I)
        Next I
        MoveTeki1_1_V36_Val0_0_0()
        ' Two move routines run here for the single V36 set routine in this method.
        MoveTeki1_1_V36_Val0_0_1()
        '---------------------------------------------------------------------------------
        For I = 16 To 27
            ' The Hou patterns accept a lower Py floor of 60, so these slots can fire nearer the
            ' top of the band than the C and GZ patterns allow.
            If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_Hou_C_V1_Val0_0_0(I)
        Next I
        For I = 37 To 42
            If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_Hou_C_V1_Val0_0_0(I)
        Next I
        MoveTeki1_1_Hou_C_V1_Val0_0_0()
        '---------------------------------------------------------------------------------
        For I = 16 To 19
            If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100) Then
                ' Left and right variants share one test, so a qualifying slot always launches
                ' both.
                SetTeki1_1_Hou_L_V1_Val0_0_0(I)
                SetTeki1_1_Hou_R_V1_Val0_0_0(I)
            End If
        Next I
        For I = 34 To 36
            If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100) Then
                SetTeki1_1_Hou_L_V1_Val0_0_0(I)
                SetTeki1_1_Hou_R_V1_Val0_0_0(I)
            End If
        Next I
        For I = 43 To 47
            If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100) Then
                SetTeki1_1_Hou_L_V1_Val0_0_0(I)
                SetTeki1_1_Hou_R_V1_Val0_0_0(I)
            End If
        Next I
        MoveTeki1_1_Hou_L_V1_Val0_0_0()
        MoveTeki1_1_Hou_R_V1_Val0_0_0()
        '---------------------------------------------------------------------------------
        For I = 4 To 9
            ' Adds an Px test shifted by WG. Slots 4 to 9 use a narrower band than slots 20 to 42:
            ' a slot at Px = 50 + WG fails here (needs at least 80 + WG) but would pass the 10 +
            ' WG floor below.
            If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 110 + WG And ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_V18_108_En_C_Val0_0_0(I)
        Next I
        For I = 20 To 42
            If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B270 - 10 + WG And ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_V18_108_En_C_Val0_0_0(I)
        Next I
        MoveTeki1_1_V18_108_En_C_Val0_0_0()
        '---------------------------------------------------------------------------------
        For I = 56 To 56
            ' Slot 56 gets left and right En variants rather than the center one used by the
            ' earlier groups.
            If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B270 - 10 + WG And ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B480 - 100) Then
                SetTeki1_1_V18_108_En_L_Val0_0_0(I)
                SetTeki1_1_V18_108_En_R_Val0_0_0(I)
            End If
        Next I
        MoveTeki1_1_V18_108_En_L_Val0_0_0()
        MoveTeki1_1_V18_108_En_R_Val0_0_0()
        '---------------------------------------------------------------------------------
        For I = 16 To 19
            ' Slots 16 to 19 need Py of at least 120, while the other BW groups below need at
            ' least 180.
            If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B270 - 10 + WG And ch_Teki1_1_Py(I) >= 120 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_BW_V2_Val0_0_0(I)
        Next I
        For I = 28 To 33
            If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B270 - 10 + WG And ch_Teki1_1_Py(I) >= 180 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_BW_V2_Val0_0_0(I)
        Next I
        For I = 43 To 47
            If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B270 - 10 + WG And ch_Teki1_1_Py(I) >= 180 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_BW_V2_Val0_0_0(I)
        Next I
        For I = 56 To 56
            If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B270 - 10 + WG And ch_Teki1_1_Py(I) >= 180 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_BW_V2_Val0_0_0(I)
        Next I
        ' BW_V2_Val0 is moved before any BW_V2_Val1 bullet is set, so the two patterns' steps are
        ' interleaved, not batched.
        MoveTeki1_1_BW_V2_Val0_0_0()
        ' BW_V2_Val1 repeats the tests used for slots 43 to 47 and 56 with BW_V2_Val0, so those
        ' slots fire both BW patterns in the same call.
        For I = 43 To 47
            If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B270 - 10 + WG And ch_Teki1_1_Py(I) >= 180 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_BW_V2_Val1_0_0(I)
        Next I
        For I = 56 To 56
            If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B270 - 10 + WG And ch_Teki1_1_Py(I) >= 180 And ch_Teki1_1_Py(I) <= B480 - 100) Then SetTeki1_1_BW_V2_Val1_0_0(I)
        Next I
        ' Last move step; every pattern above has now been advanced once in this call.
        MoveTeki1_1_BW_V2_Val1_0_0()
    End Sub
End Class
