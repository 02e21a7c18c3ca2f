' Runs one pass of spawning and updating for the ch_Teki1_1 entries, and acts only while m_Back_No
' equals 2. The method walks a fixed sequence of pattern groups. In each group it loops over
' hand-picked index ranges and tests m_GameTime and the entry's ch_Teki1_1_Py against inclusive
' bounds; the later groups also test ch_Teki1_1_Px. It then calls that group's Set routine with
' the index. After a group's Set calls, it calls the group's Move routines with no arguments and
' no conditions, so the Move that follows sees Set calls made earlier in the same pass, and the
' fixed group order decides the order in which the Move routines run.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Takes no arguments and returns nothing; it only reads form fields and hands each qualifying
    ''' index to the Set routines.
    ''' </summary>
    Private Sub Put_Teki1_1_Tama_No2()
        Dim i As Integer

        ' For any other value of m_Back_No the method returns before any Set or Move call, so this
        ' method does not advance entries of these patterns while the value differs from 2.
        If (m_Back_No <> 2) Then
            Exit Sub
        End If

        'B Čö“¹—Ö
        '—Ī“®—Ö
        For i = 0 To 3
            '—Ī“®—ÖŖō’jA
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                ' Both ranges are inclusive and VB's And evaluates both sides. An index qualifies
                ' only when m_GameTime lies in 500..5200 and its Py lies in 100..B480-100, so an
                ' entry at Py 99, or any entry at m_GameTime 5201, is skipped.
                SetTeki1_1_C_V1_Val0_0_0(i)
            End If
        Next
        For i = 10 To 15
            '—Ī“®—ÖŖō’jA
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_C_V1_Val0_0_0(i)
            End If
        Next
        ' This single-iteration loop for index 56 keeps the same shape as the range loops. Index
        ' 56 recurs in most groups below, so it can trigger several patterns in one pass.
        For i = 56 To 56
            '—Ī“®—ÖŖō’jA
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_C_V1_Val0_0_0(i)
            End If
        Next
        ' Called every pass regardless of the time window, so entries already set keep being moved
        ' after m_GameTime passes 5200.
        MoveTeki1_1_C_V1_Val0_0_0()
        '—Ī“®—ÖŖō’jA
        For i = 0 To 3
            ' Indices 0 to 3 also qualified for the V1 group above under the same test, so each of
            ' them triggers both V1 and V2 in the same pass.
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_C_V2_Val0_0_0(i)
            End If
        Next
        For i = 16 To 19
            '—Ī“®—ÖŖō’jA
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_C_V2_Val0_0_0(i)
            End If
        Next
        For i = 28 To 33
            '—Ī“®—ÖŖō’jA
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_C_V2_Val0_0_0(i)
            End If
        Next
        For i = 56 To 56
            '—Ī“®—ÖŖō’jA
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_C_V2_Val0_0_0(i)
            End If
        Next
        MoveTeki1_1_C_V2_Val0_0_0()
        '—Ī“®—ÖŖō’jA
        For i = 28 To 33
            ' The lower Py bound is 150 here instead of 100, so an entry at Py 120 triggers the
            ' Val0 pattern above but not this Val1 one.
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_C_V2_Val1_0_0(i)
            End If
        Next
        For i = 56 To 56
            '—Ī“®—ÖŖō’jA
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_C_V2_Val1_0_0(i)
            End If
        Next
        MoveTeki1_1_C_V2_Val1_0_0()
        '—Ī“®—ÖŖō’jA
        For i = 56 To 56
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_CLR_V6_Val0_0_0(i)
            End If
        Next
        MoveTeki1_1_CLR_V6_Val0_0_0()
        '—Ī“®—ÖŖō’jA
        For i = 43 To 46
            ' Indices 43 to 46 use a lower Py bound of -100, while index 56 below uses 100 for the
            ' same Set routine, so those four qualify from a much higher position.
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= -100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_CLR_V10_Val0_0_0(i)
            End If
        Next
        For i = 56 To 56
            '—Ī“®—ÖŖō’jA
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_CLR_V10_Val0_0_0(i)
            End If
        Next
        MoveTeki1_1_CLR_V10_Val0_0_0()
        '—Ī“®—ÖŖō’jAi—ō—Ö
        For i = 0 To 7
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_GZ_V2_Val0_0_0(i)
            End If
        Next
        For i = 16 To 19
            '—Ī“®—ÖŖō’jAi—ō—Ö
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                ' Indices 16 to 19 and 28 to 33 call both the Val0 and Val1 Set routines in one
                ' pass, while 0 to 7 call only Val0.
                SetTeki1_1_GZ_V2_Val0_0_0(i)
                SetTeki1_1_GZ_V2_Val1_0_0(i)
            End If
        Next
        For i = 28 To 33
            '—Ī“®—ÖŖō’jAi—ō—Ö
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_GZ_V2_Val0_0_0(i)
                SetTeki1_1_GZ_V2_Val1_0_0(i)
            End If
        Next
        ' For 43 to 46 the Py threshold rises by 50 per variant: 150 for Val0, 200 for Val1 and
        ' 250 for Val2. An entry at Py 220 therefore triggers Val0 and Val1 but not Val2.
        For i = 43 To 46
            '—Ī“®—ÖŖō’jAi—ō—Ö
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_GZ_V2_Val0_0_0(i)
            End If
        Next
        For i = 43 To 46
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 200 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_GZ_V2_Val1_0_0(i)
            End If
        Next
        For i = 43 To 46
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 250 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_GZ_V2_Val2_0_0(i)
            End If
        Next
        ' All three Move calls come after every GZ_V2 Set call, so Val0, Val1 and Val2 entries set
        ' in this pass are each moved once before the pass ends.
        MoveTeki1_1_GZ_V2_Val0_0_0()
        MoveTeki1_1_GZ_V2_Val1_0_0()
        MoveTeki1_1_GZ_V2_Val2_0_0()
        '—Ī“®—ÖŖō’jAŚ“—Ö
        For i = 18 To 19
            ' This group closes earlier, at m_GameTime 3200 instead of 5200. Index 18 or 19 calls
            ' the Val0 routine here and the Val1 routine in the next loop, while 16 and 17 call
            ' only Val1.
            If (m_GameTime >= 500 And m_GameTime <= 3200) And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_GZ_B_V2_Val0_0_0(i)
            End If
        Next
        For i = 16 To 19
            '—Ī“®—ÖŖō’jAŚ“—Ö
            If (m_GameTime >= 500 And m_GameTime <= 3200) And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_GZ_B_V2_Val1_0_0(i)
            End If
        Next
        For i = 40 To 42
            '—Ī“®—ÖŖō’jAŚ“—Ö
            If (m_GameTime >= 500 And m_GameTime <= 3200) And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_GZ_B_V2_Val0_0_0(i)
            End If
        Next
        ' Both B_V2 Move routines still run after m_GameTime 3200, so entries set before then
        ' continue to be moved.
        MoveTeki1_1_GZ_B_V2_Val0_0_0()
        '—Ī“®—ÖŖō’jAŚ“—Ö
        MoveTeki1_1_GZ_B_V2_Val1_0_0()
        'Õć
        For i = 20 To 27
            ' This group opens earlier, from m_GameTime 200, and accepts Py from 60 rather than
            ' 100.
            If (m_GameTime >= 200 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_Hou_C_V1_Val0_0_0(i)
            End If
        Next
        For i = 34 To 42
            '—Ī“®—ÖŖō’jAÕć
            If (m_GameTime >= 200 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_Hou_C_V1_Val0_0_0(i)
            End If
        Next
        MoveTeki1_1_Hou_C_V1_Val0_0_0()
        ' Indices 40 to 42 lie both in this range and in the 34 to 42 range above, so under the
        ' same test they trigger the C, L and R variants together.
        For i = 40 To 46
            '—Ī“®—ÖŖō’jAÕć
            If (m_GameTime >= 200 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_Hou_L_V1_Val0_0_0(i)
                SetTeki1_1_Hou_R_V1_Val0_0_0(i)
            End If
        Next
        MoveTeki1_1_Hou_L_V1_Val0_0_0()
        '—Ī“®—ÖŖō’jAÕć
        MoveTeki1_1_Hou_R_V1_Val0_0_0()
        '—Ī“®—ÖŖō’jAŚ’Ģś
        For i = 0 To 3
            ' Starts at m_GameTime 200 with the usual Py lower bound of 100. The index ranges
            ' repeat those used by earlier groups, plus 40 to 42.
            If (m_GameTime >= 200 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_V36_Val0_0_0(i)
            End If
        Next
        For i = 16 To 19
            '—Ī“®—ÖŖō’jAŚ’Ģś
            If (m_GameTime >= 200 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_V36_Val0_0_0(i)
            End If
        Next
        For i = 28 To 33
            '—Ī“®—ÖŖō’jAŚ’Ģś
            If (m_GameTime >= 200 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_V36_Val0_0_0(i)
            End If
        Next
        For i = 40 To 42
            '—Ī“®—ÖŖō’jAŚ’Ģś
            If (m_GameTime >= 200 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_V36_Val0_0_0(i)
            End If
        Next
        For i = 56 To 56
            '—Ī“®—ÖŖō’jAŚ’Ģś
            If (m_GameTime >= 200 And m_GameTime <= 5200) And (ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_V36_Val0_0_0(i)
            End If
        Next
        ' Two Move routines follow, although only the Val0_0_0 Set routine of this group is called
        ' in this method.
        MoveTeki1_1_V36_Val0_0_0()
        '—Ī“®—ÖŖō’jAŚ’Ģś
        MoveTeki1_1_V36_Val0_0_1()
        'O Živśō¹
        '—Ī“®—ÖŖō’jA·ŹČų
        For i = 0 To 7
            ' From here the test adds an inclusive X window of 10+WG to B270-10+WG, so both X
            ' bounds shift with WG. With WG at 0, an entry at Px 5 is skipped whatever its Py. The
            ' Py lower bound here is 80.
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG) And (ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_V18_108_En_C_Val0_0_0(i)
            End If
        Next
        For i = 10 To 15
            '—Ī“®—ÖŖō’jA·ŹČų
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG) And (ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_V18_108_En_C_Val0_0_0(i)
            End If
        Next
        For i = 56 To 56
            '—Ī“®—ÖŖō’jA·ŹČų
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG) And (ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_V18_108_En_C_Val0_0_0(i)
            End If
        Next
        MoveTeki1_1_V18_108_En_C_Val0_0_0()
        'O Živśō¹
        For i = 56 To 56
            '—Ī“®—ÖŖō’jA·ŹČų
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG) And (ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                ' Index 56 calls both the L and R Set routines under one test, and the two Move
                ' routines follow as a pair.
                SetTeki1_1_V18_108_En_L_Val0_0_0(i)
                SetTeki1_1_V18_108_En_R_Val0_0_0(i)
            End If
        Next
        MoveTeki1_1_V18_108_En_L_Val0_0_0()
        '—Ī“®—ÖŖō’jA·ŹČų
        MoveTeki1_1_V18_108_En_R_Val0_0_0()

        '—Ī“®—ÖŖō’jA
        For i = 0 To 7
            ' Same X window as above but with a Py lower bound of 180, so an entry at Py 150 that
            ' triggered the En_C group skips this one.
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG) And (ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_BW_V2_Val0_0_0(i)
            End If
        Next
        For i = 28 To 33
            '—Ī“®—ÖŖō’jA
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG) And (ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_BW_V2_Val0_0_0(i)
            End If
        Next
        For i = 43 To 46
            '—Ī“®—ÖŖō’jA
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG) And (ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_BW_V2_Val0_0_0(i)
            End If
        Next
        For i = 56 To 56
            '—Ī“®—ÖŖō’jA
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG) And (ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_BW_V2_Val0_0_0(i)
            End If
        Next
        ' Val1 through Val3 below narrow the index set step by step: Val1 takes 28 to 33 and 56,
        ' while Val2 and Val3 take only 56. Each is followed directly by its own Move call.
        MoveTeki1_1_BW_V2_Val0_0_0()
        For i = 28 To 33
            '—Ī“®—ÖŖō’jA
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG) And (ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_BW_V2_Val1_0_0(i)
            End If
        Next
        For i = 56 To 56
            '—Ī“®—ÖŖō’jA
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG) And (ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_BW_V2_Val1_0_0(i)
            End If
        Next
        MoveTeki1_1_BW_V2_Val1_0_0()
        For i = 56 To 56
            '—Ī“®—ÖŖō’jA
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG) And (ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_BW_V2_Val2_0_0(i)
            End If
        Next
        MoveTeki1_1_BW_V2_Val2_0_0()
        For i = 56 To 56
            '—Ī“®—ÖŖō’jA
            If (m_GameTime >= 500 And m_GameTime <= 5200) And (ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B270 - 10 + WG) And (ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B480 - 100) Then
                SetTeki1_1_BW_V2_Val3_0_0(i)
            End If
        Next
        ' This is the last Move call of the pass, and no further state changes occur in this
        ' method after it.
        MoveTeki1_1_BW_V2_Val3_0_0()
    End Sub

End Class
