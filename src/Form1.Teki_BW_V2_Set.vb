' Paces placements per index Kazu0: each call to SetTeki1_1_BW_V2_Val0_0_0 advances
' ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0). When m_Back_No is 1 to 5 and that background's ranges
' contain Kazu0, the count is checked against multiples of four. A match at 4*i calls
' PutTeki1_1_BW_V2_Val0_0_0 for slots i and 20+i. The counter wraps to 0 at 76, so the pattern
' repeats every 76 calls.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Places only slot i, and only when the count equals 5*i; for example, i = 3 fires at count
    ''' 15.
    ''' </summary>
    Private Sub SetPtn1Teki1_1_BW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_V2_Val0_0_0(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Across i from 0 to 19 at most one i matches a count, so each call places at most one pair;
    ''' count 12 gives slots 3 and 23.
    ''' </summary>
    Private Sub SetPtn4Teki1_1_BW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 4 * i Then
            PutTeki1_1_BW_V2_Val0_0_0(Kazu0, i)
            PutTeki1_1_BW_V2_Val0_0_0(Kazu0, 20 + i)
        End If
    End Sub
    Private Sub SetTeki1_1_BW_V2_Val0_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer
        ' The counter is incremented before any test. If no branch matches, it is never reset and
        ' keeps growing.
        ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            ' And binds tighter than Or, so each And pair forms one range. Index 56 is in every
            ' background's set.
            If 16 <= Kazu0 And Kazu0 <= 19 Or 28 <= Kazu0 And Kazu0 <= 33 Or 43 <= Kazu0 And Kazu0 <= 47 Or Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val0_0_0(Kazu0, i)
                Next
                ' The reset follows the slot 19 pair at count 76, so the next match is slot 1 at
                ' count 4.
                If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 2 Then
            If 0 <= Kazu0 And Kazu0 <= 7 Or 28 <= Kazu0 And Kazu0 <= 33 Or 43 <= Kazu0 And Kazu0 <= 46 Or Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 3 Then
            If 6 <= Kazu0 And Kazu0 <= 9 Or 16 <= Kazu0 And Kazu0 <= 45 Or Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 4 Then
            If 0 <= Kazu0 And Kazu0 <= 15 Or 28 <= Kazu0 And Kazu0 <= 39 Or Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 5 Then
            If 13 <= Kazu0 And Kazu0 <= 19 Or 26 <= Kazu0 And Kazu0 <= 35 Or 44 <= Kazu0 And Kazu0 <= 47 Or Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub
End Class
