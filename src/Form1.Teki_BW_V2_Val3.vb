' Spawns and draws groups of rotated sprites that belong to a parent enemy indexed by Kazu0, with
' up to 40 child slots indexed by Kazu1 in two halves, 0–19 and 20–39. InitTeki1_1_BW_V2_Val3_0_0
' clears the Val3 tables. SetTeki1_1_BW_V2_Val3_0_0 then advances a counter for each parent on
' every call and, through SetPtn4, spawns one slot from each half at fixed counts.
' PutTeki1_1_BW_V2_Val3_0_0 places each new slot relative to the parent's ch_Teki1_1_Px/Py, using
' offsets chosen by m_Back_No and the parent index. DrawTeki1_1_BW_V2_Val2_0_0 renders active
' entries of the Val2 tables for the same parent indices and background numbers.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	'外　観    地　上




    Private Sub DrawTeki1_1_BW_V2_Val2_0_0(ByVal CanvasWork As Bitmap)
        ' For each background number it handles, walks a fixed range of parent indices and every
        ' slot, and draws an image for each slot whose active flag is 1, rotated about the slot's
        ' own position. Backgrounds other than 2, 4 and 5 draw nothing.
        Dim g As Graphics
        Dim ro As Drawing2D.Matrix
        Dim i, j As Integer

        ' On background 2 only parent 56 is drawn. The single-value loop keeps the same shape as
        ' the multi-parent blocks below.
        If m_Back_No = 2 Then
            For i = 56 To 56
                For j = 0 To ch_Teki1_1_BW_V2_Val2_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val2_0_0_active(i, j) = 1 Then
                        ro = New Drawing2D.Matrix
                        ' The angle dr is in radians and becomes degrees offset by −90. For
                        ' example, dr = 4.712 (270°) gives a 180° turn and dr = π/2 gives none.
                        ' CInt rounds the angle and the pivot to whole numbers.
                        ro.RotateAt(CInt(ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) * 180 / Math.PI - 90), New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j))))
                        ' A fresh Graphics is taken from the canvas for each sprite and disposed
                        ' right after. This keeps one sprite's rotation transform from carrying
                        ' over to the next draw.
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = ro
                        ' The destination rectangle is offset by half the sprite size (8, 25), so
                        ' the 16×50 image is centred on (x, y) and turns about its centre. The
                        ' source rectangle takes the image's top-left 16×50 pixels.
                        g.DrawImage(PicBoss02_Val10.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) - 8), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) - 25)), New Size(16, 50)), New Rectangle(New Point(0, 0), New Size(16, 50)), GraphicsUnit.Pixel)
                        g.Dispose()
                        ro.Dispose()
                    End If
                Next
            Next
        End If

        ' Background 4 has two groups with different images: parents 32–35 with a 16×44 sprite,
        ' then parent 56. Because parent 56 is drawn second, its sprites land on top where they
        ' overlap.
        If m_Back_No = 4 Then

            For i = 32 To 35
                For j = 0 To ch_Teki1_1_BW_V2_Val2_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val2_0_0_active(i, j) = 1 Then
                        ro = New Drawing2D.Matrix
                        ro.RotateAt(CInt(ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) * 180 / Math.PI - 90), New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = ro
                        g.DrawImage(PicSt4_Szak6_Robo0_5_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) - 8), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) - 22)), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
                        g.Dispose()
                        ro.Dispose()
                    End If
                Next
            Next


            For i = 56 To 56
                For j = 0 To ch_Teki1_1_BW_V2_Val2_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val2_0_0_active(i, j) = 1 Then
                        ro = New Drawing2D.Matrix
                        ro.RotateAt(CInt(ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) * 180 / Math.PI - 90), New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = ro
                        g.DrawImage(PicBoss04_Val10.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) - 8), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) - 24)), New Size(16, 48)), New Rectangle(New Point(0, 0), New Size(16, 48)), GraphicsUnit.Pixel)
                        g.Dispose()
                        ro.Dispose()
                    End If
                Next
            Next

        End If

        If m_Back_No = 5 Then
            ' Background 5 draws three groups in order: parents 13–15, 26–29 and 56, each with its
            ' own image and size.
            For i = 13 To 15
                For j = 0 To ch_Teki1_1_BW_V2_Val2_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val2_0_0_active(i, j) = 1 Then
                        ro = New Drawing2D.Matrix
                        ro.RotateAt(CInt(ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) * 180 / Math.PI - 90), New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = ro
                        g.DrawImage(PicSt5_Szak1_Robo0_8_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) - 8), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) - 25)), New Size(16, 50)), New Rectangle(New Point(0, 0), New Size(16, 50)), GraphicsUnit.Pixel)
                        g.Dispose()
                        ro.Dispose()
                    End If
                Next
            Next

            For i = 26 To 29
                For j = 0 To ch_Teki1_1_BW_V2_Val2_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val2_0_0_active(i, j) = 1 Then
                        ro = New Drawing2D.Matrix
                        ro.RotateAt(CInt(ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) * 180 / Math.PI - 90), New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = ro
                        ' This sprite is 18 pixels wide, so the horizontal centring offset is 9
                        ' instead of 8.
                        g.DrawImage(PicSt5_Tzak2_Sfs0_4_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) - 9), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) - 23)), New Size(18, 46)), New Rectangle(New Point(0, 0), New Size(18, 46)), GraphicsUnit.Pixel)
                        g.Dispose()
                        ro.Dispose()
                    End If
                Next
            Next

            For i = 56 To 56
                For j = 0 To ch_Teki1_1_BW_V2_Val2_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val2_0_0_active(i, j) = 1 Then
                        ro = New Drawing2D.Matrix
                        ro.RotateAt(CInt(ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) * 180 / Math.PI - 90), New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = ro
                        g.DrawImage(PicBoss05_Val10.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) - 9), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) - 28)), New Size(18, 56)), New Rectangle(New Point(0, 0), New Size(18, 56)), GraphicsUnit.Pixel)
                        g.Dispose()
                        ro.Dispose()
                    End If
                Next
            Next

        End If


    End Sub


    ''' <summary>
    ''' Resets every slot of every parent to an inactive state with zero velocity, angle and
    ''' counters, and zeroes each parent's spawn counter. It must run before
    ''' SetTeki1_1_BW_V2_Val3_0_0 starts counting.
    ''' </summary>
    Private Sub InitTeki1_1_BW_V2_Val3_0_0()
        Dim Kazu0, Kazu1 As Integer
        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To ch_Teki1_1_BW_V2_Val3_0_0_MAX
                ' Inactive slots are parked at a fixed position derived from B270 and B480. Put
                ' overwrites this position only for the background and parent combinations it
                ' recognises.
                ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = B270 + 2550
                ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                ch_Teki1_1_BW_V2_Val3_0_0_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_acnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_stf(Kazu0, Kazu1) = 0

                ch_Teki1_1_BW_V2_Val3_0_0_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

                ch_Teki1_1_BW_V2_Val3_0_0_active(Kazu0, Kazu1) = 0
            Next
            ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) = 0
        Next
    End Sub
    ''' <summary>
    ''' Does nothing if the slot is already active, so a spawn request for a live slot is dropped
    ''' rather than restarting it. Slots 0–19 take the left-hand offset and slots 20–39 the mirrored
    ''' right-hand one.
    ''' </summary>
    Private Sub PutTeki1_1_BW_V2_Val3_0_0(ByVal Kazu0 As Integer,
                                 ByVal Kazu1 As Integer)
        If ch_Teki1_1_BW_V2_Val3_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No = 2 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Example: on background 2 with Px = 300 and Py = 400, slots 0–19 start at
                        ' (99, 299) and slots 20–39 at (531, 299). The two sides are 432 apart.
                        ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 216
                        ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 64
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 216
                        ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 64
                    End If
                End If
            End If

            If m_Back_No = 4 Then
                If Kazu0 >= 32 And Kazu0 <= 35 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The two halves sit on opposite points of a circle of radius 110, at
                        ' angles 180 + 0.8·Rt1_10 and 0.8·Rt1_10 degrees, and Rt1_2 and Rt1_3 push
                        ' them further apart. Example with all three at 0: left x = Px − 95, right
                        ' x = Px + 125, and both y = Py − 50.
                        ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 - 80 - ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 160 + 110 * Math.Cos((180 + 0.8 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 33 - 32 + 40 + 110 * Math.Sin((180 + 0.8 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 + 80 + ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 110 * Math.Cos((0.8 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 - 33 - 32 + 40 + 110 * Math.Sin((0.8 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                End If

                ' Parent 56 on background 4 uses a wider spread than on background 2. The halves
                ' sit at Px − 215 and Px + 245, both at Py − 59.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 230
                        ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 116
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 230
                        ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 116
                    End If
                End If

            End If

            If m_Back_No = 5 Then

                If Kazu0 >= 13 And Kazu0 <= 15 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The constants sum to Px − 67 for the left half and Px + 97 for the
                        ' right, widened by 1.6·Rt1_2 and 1.8·Rt1_3. Both halves use Py − 222.
                        ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 1.6 * ch_Teki1_1_Rt1_2(Kazu0) - 1.8 * ch_Teki1_1_Rt1_3(Kazu0) + 45 - 37
                        ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 3 - 138
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 1.8 * ch_Teki1_1_Rt1_3(Kazu0) + 45 + 37
                        ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 3 - 138
                    End If
                End If

                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Halves sit at Px − 190 and Px + 220, both at Py − 128.
                        ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 205
                        ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 47
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 205
                        ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 47
                    End If
                End If

            End If

            ' Every slot in 0–39 starts with a speed of 15 on both axes, whichever background or
            ' parent placed it.
            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ch_Teki1_1_BW_V2_Val3_0_0_dx(Kazu0, Kazu1) = 15
                ch_Teki1_1_BW_V2_Val3_0_0_dy(Kazu0, Kazu1) = 15
            End If

            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ' Under the conversion Draw applies, 270° − 90 gives a 180° sprite rotation.
                ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) = 4.71238898038469 '270 * Math.PI / 180
            End If

            ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val3_0_0_acnt(Kazu0, Kazu1) = 0
            ' The active flag is set last, after all fields are filled in. Any code that checks
            ' active therefore sees a fully initialised slot.
            ch_Teki1_1_BW_V2_Val3_0_0_stf(Kazu0, Kazu1) = 1

            ch_Teki1_1_BW_V2_Val3_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val3_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val3_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    Private Sub SetPtn1Teki1_1_BW_V2_Val3_0_0(ByVal Kazu0 As Integer,
                                ByVal i As Integer)
        ' Spawns slot i once the parent's counter reaches 5·i. For example, slot 3 spawns at count
        ' 15.
        If ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_V2_Val3_0_0(Kazu0, i)
        End If
    End Sub
    Private Sub SetPtn4Teki1_1_BW_V2_Val3_0_0(ByVal Kazu0 As Integer,
                                ByVal i As Integer)
        ' Spawns slot i and its mirror 20 + i together when the counter reaches 4·i. For example,
        ' at count 12 slots 3 and 23 appear as a left/right pair.
        If ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) = 4 * i Then
            PutTeki1_1_BW_V2_Val3_0_0(Kazu0, i)
            PutTeki1_1_BW_V2_Val3_0_0(Kazu0, 20 + i)
        End If
    End Sub
    '---------------------------------------------------------------------------
    '出現パターン設定
    '---------------------------------------------------------------------------
    Private Sub SetTeki1_1_BW_V2_Val3_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer
        ' The counter is incremented before the checks. Within a cycle the counts seen are
        ' therefore 1 through 76, so pairs i = 1 to 19 fire every 4 calls.
        ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) += 1
        If m_Back_No = 2 Then
            If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val3_0_0(Kazu0, i)
                Next i

                ' At count 76 the pair for i = 19 fires first in the loop above, and then the
                ' counter returns to 0. The next call raises it to 1, starting a new cycle of the
                ' same length.
                If ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) >= 19 * 4 * 1 Then
                    ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If
        If m_Back_No = 4 Then
            ' On backgrounds 4 and 5 several parents share the same 4-call pair pattern. Each
            ' parent keeps its own counter, so their cycles run independently.
            If (Kazu0 >= 32 And Kazu0 <= 35) Or Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val3_0_0(Kazu0, i)
                Next i

                If ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) >= 19 * 4 * 1 Then
                    ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) = 0
                End If

            End If

        End If
        If m_Back_No = 5 Then
            If (Kazu0 >= 13 And Kazu0 <= 15) Or Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val3_0_0(Kazu0, i)
                Next i

                If ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) >= 19 * 4 * 1 Then
                    ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) = 0
                End If

            End If

        End If
    End Sub
End Class
