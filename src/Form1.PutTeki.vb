' Places an entry into one index of a set of parallel per-slot arrays, writing its start position
' and delta values and zeroing every other per-slot field before marking the slot active.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Teki"
    'Teki1_1

#End Region

    Private Sub PutTeki1_1p(ByVal ti1_1 As Integer, ByVal PUT_PX As Integer, ByVal PUT_PY As Integer, ByVal ADD_DX As Integer, ByVal ADD_DY As Integer)

        ' A slot whose Active value is nonzero is left untouched, so a call for an occupied index
        ' does nothing, and ti1_1 must be a valid index into every array written here.
        If ch_Teki1_1_Active(ti1_1) = 0 Then

            ch_Teki1_1_Px(ti1_1) = PUT_PX
            ch_Teki1_1_Py(ti1_1) = PUT_PY
            ch_Teki1_1_Dx(ti1_1) = ADD_DX
            ch_Teki1_1_Dy(ti1_1) = ADD_DY

            ' Values left in this slot from its previous use are cleared, so the new entry starts
            ' from zero instead of inheriting them.
            ch_Teki1_1_Mrt1_1(ti1_1) = 0
            ch_Teki1_1_Mr1_1(ti1_1) = 0

            ch_Teki1_1_Mrt1_2(ti1_1) = 0
            ch_Teki1_1_Mr1_2(ti1_1) = 0

            ch_Teki1_1_Mrt1_3(ti1_1) = 0
            ch_Teki1_1_Mr1_3(ti1_1) = 0

            ch_Teki1_1_Drt1_1(ti1_1) = 0
            ch_Teki1_1_Dr1_1(ti1_1) = 0

            ch_Teki1_1_Rt1_1(ti1_1) = 0
            ch_Teki1_1_Rot1_1(ti1_1) = 0
            ch_Teki1_1_Rt1_2(ti1_1) = 0
            ch_Teki1_1_Rot1_2(ti1_1) = 0
            ch_Teki1_1_Rt1_3(ti1_1) = 0
            ch_Teki1_1_Rot1_3(ti1_1) = 0
            ch_Teki1_1_Rt1_4(ti1_1) = 0
            ch_Teki1_1_Rt1_5(ti1_1) = 0
            ch_Teki1_1_Rt1_6(ti1_1) = 0
            ch_Teki1_1_Rt1_7(ti1_1) = 0
            ch_Teki1_1_Rt1_8(ti1_1) = 0
            ch_Teki1_1_Rt1_9(ti1_1) = 0
            ch_Teki1_1_Rt1_10(ti1_1) = 0
            ch_Teki1_1_Sxyt1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_2(ti1_1) = 0
            ch_Teki1_1_Sy1_1(ti1_1) = 0
            ch_Teki1_1_Sy1_2(ti1_1) = 0
            ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            ch_Teki1_1_BkfCnt1_1(ti1_1) = 0
            ch_Teki1_1_Acnt1_1(ti1_1) = 0
            ch_Teki1_1_Acn1_1(ti1_1) = 0


            ch_Teki1_1_BonBon(ti1_1) = 0
            ch_Teki1_1_BonBon_Cnt(ti1_1) = 0

            ' Set last, after every other field of the slot has been written.
            ch_Teki1_1_Active(ti1_1) = 1

        End If

    End Sub


End Class
