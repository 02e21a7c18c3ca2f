' Moves, hit-tests and draws one family of enemy shots, and resets, spawns and schedules a second
' family, all through form-level arrays indexed by enemy number i and shot slot j. Each frame the
' move routine steps every active shot along its angle, parks and deactivates any shot that leaves
' the play area, and flags the player as hit on overlap. The draw routine then paints the shots of
' the enemy rows that the current stage uses. For the second family, the init routine clears the
' per-enemy counters; the scheduler is then called per enemy and fires paired slots through the
' spawn routine at fixed counter values.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

#Disable Warning BC42105 ' 関数は値をすべてのコード パスに返しません。
#Disable Warning BC42105 ' 関数は値をすべてのコード パスに返しません。
#Disable Warning BC42105 ' 関数は値をすべてのコード パスに返しません。
#Disable Warning BC42105 ' 関数は値をすべてのコード パスに返しません。
#Disable Warning BC42105 ' 関数は値をすべてのコード パスに返しません。
#Disable Warning BC42105 ' 関数は値をすべてのコード パスに返しません。
#Disable Warning BC42105 ' 関数は値をすべてのコード パスに返しません。
#Disable Warning BC42105 ' 関数は値をすべてのコード パスに返しません。
#Disable Warning BC42105 ' 関数は値をすべてのコード パスに返しません。
#Disable Warning BC42105 ' 関数は値をすべてのコード パスに返しません。
#Disable Warning BC42105 ' 関数は値をすべてのコード パスに返しません。
#Disable Warning BC42105 ' 関数は値をすべてのコード パスに返しません。
#Disable Warning BC42105 ' 関数は値をすべてのコード パスに返しません。
#Disable Warning BC42105 ' 関数は値をすべてのコード パスに返しません。
#Disable Warning BC42105 ' 関数は値をすべてのコード パスに返しません。
#Disable Warning BC42105 ' 関数は値をすべてのコード パスに返しません。
#Disable Warning BC42105 ' 関数は値をすべてのコード パスに返しません。
#Disable Warning BC42105 ' 関数は値をすべてのコード パスに返しません。
#Disable Warning BC42105 ' 関数は値をすべてのコード パスに返しません。
#Disable Warning BC42105 ' 関数は値をすべてのコード パスに返しません。

    ''' <summary>
    ''' Speed is split per axis: x moves by dx·cos(dr) and y by dy·sin(dr), so dr is in radians and
    ''' dx, dy scale each axis separately. For example, dx = dy = 12 with dr = π/2 moves the shot 12
    ''' pixels toward larger y, and x stays practically unchanged.
    ''' </summary>
    Private Sub MoveTeki1_1_V18_108_En_R_Val1_0_0()
        For i As Integer = 0 To ch_Teki1_1_MAX
            For j As Integer = 0 To ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX
                If (ch_Teki1_1_V18_108_En_R_Val1_0_0_active(i, j) = 1) Then
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) +=
                        ch_Teki1_1_V18_108_En_R_Val1_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(i, j))
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j) +=
                        ch_Teki1_1_V18_108_En_R_Val1_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(i, j))
                    ' The play area has a 60-pixel margin on every side, with the horizontal range
                    ' shifted by WG. A shot that leaves it is parked far right at B270 + 2550,
                    ' centred vertically with zero speed, which is the same state the init routine
                    ' gives the other family.
                    If (ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) <= -60 + WG) Or
                       (ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) >= B270 + 60 + WG) Or
                       (ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j) <= -60) Or
                       (ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j) >= B480 + 60) Then
                        ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) = B270 + 2550
                        ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_V18_108_En_R_Val1_0_0_dx(i, j) = 0
                        ch_Teki1_1_V18_108_En_R_Val1_0_0_dy(i, j) = 0
                        ch_Teki1_1_V18_108_En_R_Val1_0_0_active(i, j) = 0
                    End If
                    'ジキ クレアション()当たりはんてい
                    If (ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) > 0) Then
                        ' The hit test runs when the player active flag is 1 or the damage flag
                        ' BonBon is still 0; it only sets BonBon to 1 and never clears it.
                        If (ch_Jiki1_1_Active = 1) Or (ch_Jiki1_1_BonBon = 0) Then
                            ' The shot's test point is offset 5 pixels right and down from its
                            ' stored position. It must fall inside the player box from Px+20 to
                            ' Px+50 and from Py+30 to Py+70, with every edge inclusive.
                            If (ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) + 5 >= ch_Jiki1_1_Px + 20) And
                               (ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) + 5 <= ch_Jiki1_1_Px + 50) Then
                                If (ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j) + 5 >= ch_Jiki1_1_Py + 30) And
                                   (ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j) + 5 <= ch_Jiki1_1_Py + 70) Then
                                    'ダメジ
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Only the enemy rows listed for the stage number m_Back_No are drawn; shots in other rows
    ''' still move and collide but are not painted here. Each shot gets its own Graphics and
    ''' rotation matrix.
    ''' </summary>
    Private Sub DrawTeki1_1_V18_108_En_R_Val1_0_0(ByVal CanvasWork As Bitmap)
        Dim D As Graphics
        If (m_Back_No = 3) Then '35面
            ' In stage 3 only row 39 is drawn.
            For i As Integer = 39 To 39
                For j As Integer = 0 To ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_R_Val1_0_0_active(i, j) = 1) Then
                        Dim X As New System.Drawing.Drawing2D.Matrix
                        ' The sprite is rotated about the shot position by dr converted to degrees
                        ' minus 90, rounded to whole degrees. For example, dr = 3π/2 (270 degrees)
                        ' gives a 180-degree turn.
                        X.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(i, j) * 180 / Math.PI),
                            New Point(CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j)),
                                      CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j))))
                        D = Graphics.FromImage(CanvasWork)
                        D.Transform = X

                        ' The destination rectangle starts 7 pixels left of and 20 above the shot
                        ' point and measures 14 by 40, so the image is centred on the shot. The
                        ' source is the same-size block from the image's top-left corner, so
                        ' nothing is scaled.
                        D.DrawImage(PicSt3_Szak4_Hou0_3_Val00.Image,
                          New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) - 7),
                                                  CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j) - 20)),
                                        New Size(7 * 2, 10 * 4)), New Rectangle(New Point(0, 0),
                                                                                New Size(7 * 2, 10 * 4)),
                                          GraphicsUnit.Pixel)
                        ' Disposing per shot stops one shot's transform from carrying over to the
                        ' next and frees the drawing resources every frame.
                        D.Dispose()
                        X.Dispose()
                    End If
                Next
            Next
        End If

        ' Stage 4 draws only row 56, as a 16×40 sprite centred on the shot.
        If (m_Back_No = 4) Then 'ボス四面
            For i As Integer = 56 To 56
                For j As Integer = 0 To ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_R_Val1_0_0_active(i, j) = 1) Then
                        Dim X As New System.Drawing.Drawing2D.Matrix
                        X.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(i, j) * 180 / Math.PI),
                            New Point(CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j)),
                                      CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j))))
                        D = Graphics.FromImage(CanvasWork)
                        D.Transform = X

                        D.DrawImage(PicBoss04_Val07.Image,
                          New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) - 8),
                                                  CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j) - 20)),
                                        New Size(8 * 2, 10 * 4)), New Rectangle(New Point(0, 0),
                                                                                New Size(8 * 2, 10 * 4)),
                                          GraphicsUnit.Pixel)
                        D.Dispose()
                        X.Dispose()
                    End If
                Next
            Next
        End If

        If (m_Back_No = 5) Then 'ストーン五面
            ' Stage 5 draws three row groups with different images, each rectangle centred on the
            ' shot point: 14×46 for rows 13–15, 16×46 for rows 44–47 and 20×48 for row 56.
            For i As Integer = 13 To 15
                For j As Integer = 0 To ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_R_Val1_0_0_active(i, j) = 1) Then
                        Dim X As New System.Drawing.Drawing2D.Matrix
                        X.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(i, j) * 180 / Math.PI),
                            New Point(CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j)),
                                      CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j))))
                        D = Graphics.FromImage(CanvasWork)
                        D.Transform = X

                        D.DrawImage(PicSt5_Szak1_Robo0_11_Val00.Image,
                          New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) - 7),
                                                  CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j) - 23)),
                                        New Size(7 * 2, 23 * 2)), New Rectangle(New Point(0, 0),
                                                                                New Size(7 * 2, 23 * 2)),
                                          GraphicsUnit.Pixel)
                        D.Dispose()
                        X.Dispose()
                    End If
                Next
            Next
            For i As Integer = 44 To 47
                For j As Integer = 0 To ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_R_Val1_0_0_active(i, j) = 1) Then
                        Dim X As New System.Drawing.Drawing2D.Matrix
                        X.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(i, j) * 180 / Math.PI),
                            New Point(CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j)),
                                      CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j))))
                        D = Graphics.FromImage(CanvasWork)
                        D.Transform = X

                        D.DrawImage(PicSt5_Szak2_Robo0_5_Val00.Image,
                          New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) - 8),
                                                  CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j) - 23)),
                                        New Size(8 * 2, 23 * 2)), New Rectangle(New Point(0, 0),
                                                                                New Size(8 * 2, 23 * 2)),
                                          GraphicsUnit.Pixel)
                        D.Dispose()
                        X.Dispose()
                    End If
                Next
            Next
            For i As Integer = 56 To 56
                For j As Integer = 0 To ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX
                    If (ch_Teki1_1_V18_108_En_R_Val1_0_0_active(i, j) = 1) Then
                        Dim X As New System.Drawing.Drawing2D.Matrix
                        X.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(i, j) * 180 / Math.PI),
                            New Point(CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j)),
                                      CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j))))
                        D = Graphics.FromImage(CanvasWork)
                        D.Transform = X

                        D.DrawImage(PicBoss05_Val07.Image,
                          New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) - 10),
                                                  CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j) - 24)),
                                        New Size(10 * 2, 12 * 4)), New Rectangle(New Point(0, 0),
                                                                                 New Size(10 * 2, 12 * 4)),
                                          GraphicsUnit.Pixel)
                        D.Dispose()
                        X.Dispose()
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Puts every slot of every enemy into the parked, inactive state, far right at B270 + 2550,
    ''' centred vertically and with no motion. It also zeroes each enemy's firing counter, so the
    ''' scheduler starts each cycle from a count of 0.
    ''' </summary>
    Private Sub InitTeki1_1_YW_V2_Val0_0_0()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_YW_V2_Val0_0_0_MAX
                ch_Teki1_1_YW_V2_Val0_0_0_x(i, j) = B270 + 2550
                ch_Teki1_1_YW_V2_Val0_0_0_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_YW_V2_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_stf(i, j) = 0

                ch_Teki1_1_YW_V2_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_bonbon_cnt(i, j) = 0

                ch_Teki1_1_YW_V2_Val0_0_0_active(i, j) = 0
            Next
            ch_Teki1_1_YW_V2_Val0_0_0_cnt(i) = 0
        Next
    End Sub


    ''' <summary>
    ''' Spawns shot slot Kazu1 of enemy Kazu0 only when that slot is free; a request for a shot
    ''' still in flight is ignored. Slots 0–19 start on one side of the enemy and slots 20–39 on the
    ''' other, with offsets that depend on the stage and the enemy row.
    ''' </summary>
    Private Sub PutTeki1_1_YW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If (ch_Teki1_1_YW_V2_Val0_0_0_active(Kazu0, Kazu1) = 0) Then
            'ボススト
            If (m_Back_No = 4) Then 'ボス四面
                If (Kazu0 >= 32) And (Kazu0 <= 35) Then
                    If (Kazu1 >= 0) And (Kazu1 <= 19) Then
                        ' The start point lies on a circle of radius 140 around an anchor shifted
                        ' by Rt1_2 and Rt1_3, at 180 + 0.8·Rt1_10 degrees. With all three at 0
                        ' this gives (Px − 125, Py − 50). The slots 20–39 below use 0.8·Rt1_10
                        ' degrees and give (Px + 155, Py − 50) in the same case.
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 - 80 - ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 80 * 2 + 70 * 2 * Math.Cos((180 + 0.8 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 33 - 32 + 40 + 70 * 2 * Math.Sin((180 + 0.8 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If (Kazu1 >= 20) And (Kazu1 <= 39) Then
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 + 80 + ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 70 * 2 * Math.Cos(0.8 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 33 - 32 + 40 + 70 * 2 * Math.Sin(0.8 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                    End If

                End If
            End If

            If (m_Back_No = 5) Then 'ストーン五面
                If (Kazu0 >= 13) And (Kazu0 <= 15) Then
                    If (Kazu1 >= 0) And (Kazu1 <= 19) Then
                        ' With Rt1_2 = 0 the left slot starts at (Px − 205, Py − 44) and the right
                        ' slot below at (Px + 235, Py − 44). Each unit of Rt1_2 moves both sides
                        ' 1.6 pixels further apart.
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 105 - 120 - 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 20
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 3 + 40
                    End If
                    If (Kazu1 >= 20) And (Kazu1 <= 39) Then
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 105 + 120 + 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 100 * 2 + 10 * 2
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 3 + 40
                    End If
                End If
                ' Rows 26–29 and 30–35 use fixed offsets. The left and right starts are Px − 72
                ' and Px + 102 with y = Py + 42 for the first group, and Px − 35 and Px + 65 with
                ' y = Py + 36 for the second.
                If (Kazu0 >= 26) And (Kazu0 <= 29) Then
                    If (Kazu1 >= 0) And (Kazu1 <= 19) Then
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 72
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 + 107
                    End If
                    If (Kazu1 >= 20) And (Kazu1 <= 39) Then
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 72 + 87 * 2
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 + 107
                    End If
                End If
                If (Kazu0 >= 30) And (Kazu0 <= 35) Then
                    If (Kazu1 >= 0) And (Kazu1 <= 19) Then
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 55 + 91
                    End If
                    If (Kazu1 >= 20) And (Kazu1 <= 39) Then
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 * 2
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 55 + 91
                    End If
                End If
                If (Kazu0 >= 44) And (Kazu0 <= 47) Then
                    If (Kazu1 >= 0) And (Kazu1 <= 19) Then
                        ' The start point follows an ellipse with horizontal radius 210 and
                        ' vertical radius 240. The angle is 180 − 0.4·Rt1_10 degrees on the left
                        ' side and −0.4·Rt1_10 on the right side. With Rt1_2, Rt1_3 and Rt1_10 at
                        ' 0, the two sides start at (Px − 195, Py − 46) and (Px + 225, Py − 46).
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 105 - 120 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 1.7 * ch_Teki1_1_Rt1_3(Kazu0) + 120 * 2 + 105 * 2 * Math.Cos((180 - 0.4 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 43 - 23 + 45 + 120 * 2 * Math.Sin((180 - 0.4 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If (Kazu1 >= 20) And (Kazu1 <= 39) Then

                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 105 + 120 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 1.7 * ch_Teki1_1_Rt1_3(Kazu0) + 105 * 2 * Math.Cos(-0.4 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 43 - 23 + 45 + 120 * 2 * Math.Sin(-0.4 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                    End If
                End If
            End If

            ' Any stage and enemy row not matched above leaves x and y unassigned, so that slot
            ' starts from the coordinates it last held. Slots 0–39 get speed 12 on both axes and
            ' heading 270 degrees in radians (about 4.712); higher slots keep their old speed and
            ' heading.
            If (Kazu1 >= 0) And (Kazu1 <= 39) Then
                ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 12
                ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 12
            End If
            If (Kazu1 >= 0) And (Kazu1 <= 39) Then
                ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 270 * Math.PI / 180 'dr=270
            End If
            ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ' All per-shot state, including the timers and hit flags, is written before active is
            ' set to 1.
            ch_Teki1_1_YW_V2_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_YW_V2_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Fires slot i when the enemy's counter equals 5·i, so slots come out five counts apart; for
    ''' example, slot 3 fires at count 15.
    ''' </summary>
    Private Sub SetPtn1Teki1_1_YW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If (ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 5 * i) Then
            PutTeki1_1_YW_V2_Val0_0_0(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' Fires the matched pair i and 20 + i, one from each side, when the counter equals 4·i; a
    ''' count of 8 fires slots 2 and 22.
    ''' </summary>
    Private Sub SetPtn4Teki1_1_YW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If (ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 4 * i) Then
            PutTeki1_1_YW_V2_Val0_0_0(Kazu0, i)
            PutTeki1_1_YW_V2_Val0_0_0(Kazu0, 20 + i)
        End If
    End Sub
    ''' <summary>
    ''' Called per enemy. The counter is incremented before any pattern check, so within a cycle the
    ''' counts that get checked run from 1 upward.
    ''' </summary>
    Private Sub SetTeki1_1_YW_V2_Val0_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer
        ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) + 1
        If (m_Back_No = 4) Then 'ボス四面
            If (Kazu0 >= 32) And (Kazu0 <= 35) Then
                For i = 0 To 19
                    SetPtn4Teki1_1_YW_V2_Val0_0_0(Kazu0, i)
                Next
                ' 18·4 + 1·4 = 76, which equals 4·19, so the reset comes right after the last pair
                ' (slots 19 and 39) is requested. The next call increments the counter back to 1.
                If (ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) >= 18 * 4 + 1 * 4) Then
                    ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If

        End If


        ' Stage 5 uses the same four-count pair pattern for rows 13–15, 26–35 and 44–47, the rows
        ' that the spawn routine gives start positions for in that stage.
        If (m_Back_No = 5) Then
            If ((Kazu0 >= 13) And (Kazu0 <= 15)) Or
               (((Kazu0 >= 26) And (Kazu0 <= 35)) Or
               ((Kazu0 >= 44) And (Kazu0 <= 47))) Then
                For i = 0 To 19
                    SetPtn4Teki1_1_YW_V2_Val0_0_0(Kazu0, i)
                Next
                If (ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) >= 18 * 4 + 1 * 4) Then
                    ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub

End Class
