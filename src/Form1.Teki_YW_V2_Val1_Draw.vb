' Draws rotated sprites onto the supplied bitmap for the active entries in rows 26 to 35 of the
' ch_Teki1_1_YW_V2_Val1_0_0 arrays, but only when m_Back_No is 5. It also resets every slot of the
' ch_Teki1_1_BW_V2_Val0_0_0 arrays to a fixed start point, with zero motion, cleared counters and
' the inactive flag. The two routines share no state.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    '
    '大型戦車イエロー
    '
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    Private Sub DrawTeki1_1_YW_V2_Val1_0_0(ByVal CanvasWork As System.Drawing.Bitmap)
        ' Only background number 5 shows these sprites, so any other value draws nothing.
        If m_Back_No <> 5 Then Exit Sub
        Dim g As System.Drawing.Graphics
        Dim m As System.Drawing.Drawing2D.Matrix


        For n = 26 To 35
            For n1 = 0 To ch_Teki1_1_YW_V2_Val1_0_0_MAX
                If ch_Teki1_1_YW_V2_Val1_0_0_active(n, n1) = 1 Then
          m = New System.Drawing.Drawing2D.Matrix
                    ' dr is in radians and is converted to degrees with a -90 offset, so dr = π/2
                    ' gives 0 degrees and dr = π gives 90. CInt rounds the angle to whole degrees,
                    ' and the rotation pivots on the sprite's own x, y.
                    m.RotateAt(CInt(-90.0 + ch_Teki1_1_YW_V2_Val1_0_0_dr(n, n1) * 180.0 / Math.PI), New Point(ch_Teki1_1_YW_V2_Val1_0_0_x(n, n1), ch_Teki1_1_YW_V2_Val1_0_0_y(n, n1)))

                    ' Each sprite gets a fresh Graphics that carries its own transform. Both the
                    ' Graphics and the matrix are disposed after drawing, so one rotation never
                    ' carries over to the next sprite.
                    g = System.Drawing.Graphics.FromImage(CanvasWork)
                    g.Transform = m

                    ' Rows 26 to 29 use an 18×42 image offset by half its size (9, 21) so it is
                    ' centred on x, y. Rows 30 to 35 use a 16×42 image offset by 8 and 21.
                    If (n >= 26) And (n <= 29) Then
                        g.DrawImage(PicSt5_Tzak2_Sfs0_0_Val01.Image,
                                    New System.Drawing.Rectangle(
                                        New Point(ch_Teki1_1_YW_V2_Val1_0_0_x(n, n1) - 9, ch_Teki1_1_YW_V2_Val1_0_0_y(n, n1) - 21), New Size(18, 42)),
                                     New System.Drawing.Rectangle(
                                        New Point(0, 0), New Size(18, 42)),
                                        System.Drawing.GraphicsUnit.Pixel)
                    End If

                    If (n >= 30) And (n <= 35) Then
                        g.DrawImage(PicSt5_Tzak2_Sfs1_0_Val01.Image,
                                    New System.Drawing.Rectangle(
                  New Point(ch_Teki1_1_YW_V2_Val1_0_0_x(n, n1) - 8, ch_Teki1_1_YW_V2_Val1_0_0_y(n, n1) - 21), New Size(16, 42)),
                                     New System.Drawing.Rectangle(
                                        New Point(0, 0), New Size(16, 42)),
                                        System.Drawing.GraphicsUnit.Pixel)
                    End If
                    g.Dispose()
                    m.Dispose()
                End If
            Next
        Next


    End Sub

    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    '
    '爆弾の動作
    '初期化
    '
    '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
    Private Sub InitTeki1_1_BW_V2_Val0_0_0()
        ' VB For bounds are inclusive, so slot MAX is reset as well.
        For i = 0 To ch_Teki1_1_MAX
            For i1 = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                ch_Teki1_1_BW_V2_Val0_0_0_x(i, i1) = B270 + 2550
                ' The start y sits at the middle of B480 minus 10. For example, a B480 of 490
                ' gives 240.
                ch_Teki1_1_BW_V2_Val0_0_0_y(i, i1) = (B480 - 10) / 2
                ch_Teki1_1_BW_V2_Val0_0_0_dx(i, i1) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_dy(i, i1) = 0    'Y座標固定
                ch_Teki1_1_BW_V2_Val0_0_0_dr(i, i1) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_drt(i, i1) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_acnt(i, i1) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, i1) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, i1) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_bonbon_cnt(i, i1) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_active(i, i1) = 0
            Next
            ' Each row's count is cleared after all of that row's slots are reset.
            ch_Teki1_1_BW_V2_Val0_0_0_cnt(i) = 0
        Next
    End Sub

End Class
