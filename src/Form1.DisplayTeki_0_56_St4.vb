' Draws the ch_Teki1_1_* enemy slots onto a bitmap supplied by the caller, building one layered
' sprite per slot, and does so only while m_Back_No equals 4. The loop walks slots 0 to 56. For
' each slot whose active flag is 1 and whose BonBon value is 0, the index range picks a layout,
' and the layout is painted from the Image of the form's picture controls. Each layout reads the
' slot's Px, Py, Mr1_1, Rt1_2, Rt1_3, Rt1_4, Rt1_10 and BkfCnt1_1 values. Several ranges first
' call Teki1_1_Kaihei helpers on the slot before those values are read, and slot 56 is handed to
' DisplayTeki_56_St4. Active slots with BonBon above 0 go to Ptn_ch_Teki1_1_BonBon_Cnt instead.
' All state is shared through form fields, so the arrays must be filled before each call.
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paints straight onto CanvasWork and returns nothing, so the result is the changed bitmap.
    ''' Draw order is the layering: inside a slot each later DrawImage covers earlier ones, and a
    ''' higher slot index paints over a lower one where they overlap. Every piece gets its own
    ''' Graphics from FromImage, which starts with an identity transform, so a rotation set for one
    ''' piece never carries into the next. Each Graphics and Matrix is disposed right after its
    ''' piece is drawn.
    ''' </summary>
    Private Sub DisplayTeki_0_56_St4(CanvasWork As Bitmap)

        ' With any other value the canvas is left untouched, and none of the Kaihei helpers,
        ' DisplayTeki_56_St4 or the BonBon handling runs.
        If m_Back_No = 4 Then

            Dim i As Integer
            ' The fixed bound covers 57 slots, so every ch_Teki1_1_* array read here needs at
            ' least 57 elements. The index alone selects the layout, with branches for 0-3, 4-12,
            ' 13-15, 16-19, 20-27, 28-31, 32-35, 36-39 and 56. Indices 40 to 55 match none of
            ' them, so for those slots only the BonBon step at the end can draw anything.
            For i = 0 To 56
                ''敵1_1が有効になってる?
                If ch_Teki1_1_Active(i) = 1 Then
                    ''爆発してない?
                    If ch_Teki1_1_BonBon(i) = 0 Then

                        ' Slots 0 to 3 draw a single 80x80 PicSzak5 body rotated by Mr1_1 degrees
                        ' about (Px + 15, Py + 15), the centre of the body box. For example, Px =
                        ' 100 and Py = 200 give a box from 75 to 155 across and 175 to 255 down,
                        ' with the pivot at (115, 215).
                        If i >= 0 And i <= 3 Then
                            Dim Gh As Graphics
                            Dim matrix As New System.Drawing.Drawing2D.Matrix
                            ' Both images drawn through Gh use this one matrix, so the Bkf00 strip
                            ' turns with the body and stays attached to it at any angle.
                            matrix.RotateAt(ch_Teki1_1_Mr1_1(i), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                            Gh = Graphics.FromImage(CanvasWork)
                            Gh.Transform = matrix
                            If (1 = 1) Then
                                ' The strip's height is 9 * BkfCnt1_1 and its top is Py - 18 - 9 *
                                ' BkfCnt1_1, so its bottom edge stays at Py - 18 while it grows
                                ' upward. BkfCnt1_1 = 3 gives a 20x27 box spanning Py - 45 to Py -
                                ' 18. The whole 20x68 source rectangle is scaled into that box,
                                ' and x = Px + 5 with width 20 centres it on Px + 15. The test
                                ' above is constant, so the strip is drawn on every call.
                                Gh.DrawImage(PicSzak5_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) + 5, ch_Teki1_1_Py(i) - 25 + 7 - 9 * ch_Teki1_1_BkfCnt1_1(i)), New Size(20, 9 * ch_Teki1_1_BkfCnt1_1(i))), New Rectangle(New Point(0, 0), New Size(20, 68)), GraphicsUnit.Pixel)
                            End If
                            ' The body is drawn after the strip, so it covers whatever part of the
                            ' strip falls inside its 80x80 box.
                            Gh.DrawImage(PicSzak5.Image, ch_Teki1_1_Px(i) - 25, ch_Teki1_1_Py(i) - 25, 80, 80)
                            ' Graphics and Matrix both hold GDI+ resources and this runs for every
                            ' active slot on every call, so they are released here rather than
                            ' left to the finalizer.
                            Gh.Dispose()
                            matrix.Dispose()
                        End If

                        ' Slots 4 to 12 share four unrotated side images, then split into two
                        ' mirrored rotating cores. The two Kaihei helpers run on the slot before
                        ' any Rt1_* value of slot i is read here, so whatever they change on that
                        ' slot shows up in this same call's drawing. Moving them below the draws
                        ' would show those values one call late.
                        If i >= 4 And i <= 12 Then
                            Teki1_1_Kaihei2_3(i)
                            Teki1_1_Kaihei9_10(i)
                            Dim Gh1, Gh2, Gh3, Gh4 As Graphics
                            Gh1 = Graphics.FromImage(CanvasWork)
                            ' The Hou0_0 pair sits below the body, with its top at Py + 20, and
                            ' the Hou0_1 pair sits above, with its top at Py - 77. Each pair
                            ' starts at Px - 35 and Px + 15 and spreads 0.6 pixels per unit of
                            ' Rt1_2 (lower pair) or Rt1_3 (upper pair). CInt rounds the fractional
                            ' sum half to even. For example, Px = 100 and Rt1_2 = 10 give left x =
                            ' 59 and right x = 121.
                            Gh1.DrawImage(PicSt4_Szak5_Hou0_0.Image, CInt(ch_Teki1_1_Px(i) - 10 - 25 - 0.6 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 25 + 45, 50, 80)
                            Gh1.Dispose()
                            Gh2 = Graphics.FromImage(CanvasWork)
                            Gh2.DrawImage(PicSt4_Szak5_Hou0_0.Image, CInt(ch_Teki1_1_Px(i) - 10 + 25 + 0.6 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 25 + 45, 50, 80)
                            Gh2.Dispose()
                            Gh3 = Graphics.FromImage(CanvasWork)
                            Gh3.DrawImage(PicSt4_Szak5_Hou0_1.Image, CInt(ch_Teki1_1_Px(i) - 10 - 25 - 0.6 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 25 - 52, 50, 80)
                            Gh3.Dispose()
                            Gh4 = Graphics.FromImage(CanvasWork)
                            Gh4.DrawImage(PicSt4_Szak5_Hou0_1.Image, CInt(ch_Teki1_1_Px(i) - 10 + 25 + 0.6 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 25 - 52, 50, 80)
                            Gh4.Dispose()
                            ' Slots 4 to 9 turn the core by -1.5 * Rt1_10 and slots 10 to 12 by
                            ' +1.5 * Rt1_10; otherwise the two blocks are identical. With Rt1_10 =
                            ' 10 one group turns 15 degrees one way and the other 15 degrees the
                            ' opposite way. The pivot (Px + 15, Py + 15) is the centre of the
                            ' 80x80 Hou0_2 box.
                            If i >= 4 And i <= 9 Then
                                Dim Gh_2 As Graphics
                                Dim matrix_3 As New System.Drawing.Drawing2D.Matrix
                                matrix_3.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 15 + 30, ch_Teki1_1_Py(i) - 15 + 30))
                                Gh_2 = Graphics.FromImage(CanvasWork)
                                Gh_2.Transform = matrix_3
                                If (1 = 1) Then
                                    ' The strip uses the same geometry as in slots 0 to 3. Because
                                    ' it shares this core's matrix, it tilts with Rt1_10 rather
                                    ' than with Mr1_1.
                                    Gh_2.DrawImage(PicSzak5_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) + 5, ch_Teki1_1_Py(i) - 25 + 7 - 9 * ch_Teki1_1_BkfCnt1_1(i)), New Size(20, 9 * ch_Teki1_1_BkfCnt1_1(i))), New Rectangle(New Point(0, 0), New Size(20, 68)), GraphicsUnit.Pixel)
                                End If
                                Gh_2.DrawImage(PicSt4_Szak5_Hou0_2.Image, ch_Teki1_1_Px(i) - 25, ch_Teki1_1_Py(i) - 25, 80, 80)
                                ' Hou0_3 is 54x90, centred on Px + 15 with its top at Py + 44. It
                                ' is lifted by a new Rnd.Next(12) value only while Py lies from 80
                                ' through B480 - 100 inclusive. Outside that band it stays at the
                                ' fixed offset, so the shake stops near the top and bottom of the
                                ' play area. Each slot takes a fresh value on each call.
                                If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                    Gh_2.DrawImage(PicSt4_Szak5_Hou0_3.Image, ch_Teki1_1_Px(i) - 12, ch_Teki1_1_Py(i) - 25 + 69 - Rnd.Next(12), 54, 90)
                                Else
                                    ' This is the same placement without the random lift, so the
                                    ' image rests at its lowest position whenever Py is outside
                                    ' the band.
                                    Gh_2.DrawImage(PicSt4_Szak5_Hou0_3.Image, ch_Teki1_1_Px(i) - 12, ch_Teki1_1_Py(i) - 25 + 69, 54, 90)
                                End If
                                Gh_2.Dispose()
                                matrix_3.Dispose()
                            End If
                            ' This block mirrors the one above with the rotation sign flipped. A
                            ' geometry change made in one block must be repeated in the other, or
                            ' the two groups will differ in more than direction.
                            If i >= 10 And i <= 12 Then
                                Dim Gh_5 As Graphics
                                Dim matrix_4 As New System.Drawing.Drawing2D.Matrix
                                matrix_4.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 15 + 30, ch_Teki1_1_Py(i) - 15 + 30))
                                Gh_5 = Graphics.FromImage(CanvasWork)
                                Gh_5.Transform = matrix_4
                                If (1 = 1) Then
                                    Gh_5.DrawImage(PicSzak5_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) + 5, ch_Teki1_1_Py(i) - 25 + 7 - 9 * ch_Teki1_1_BkfCnt1_1(i)), New Size(20, 9 * ch_Teki1_1_BkfCnt1_1(i))), New Rectangle(New Point(0, 0), New Size(20, 68)), GraphicsUnit.Pixel)
                                End If
                                Gh_5.DrawImage(PicSt4_Szak5_Hou0_2.Image, ch_Teki1_1_Px(i) - 25, ch_Teki1_1_Py(i) - 25, 80, 80)
                                If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                    Gh_5.DrawImage(PicSt4_Szak5_Hou0_3.Image, ch_Teki1_1_Px(i) - 12, ch_Teki1_1_Py(i) - 25 + 69 - Rnd.Next(12), 54, 90)
                                Else
                                    Gh_5.DrawImage(PicSt4_Szak5_Hou0_3.Image, ch_Teki1_1_Px(i) - 12, ch_Teki1_1_Py(i) - 25 + 69, 54, 90)
                                End If
                                Gh_5.Dispose()
                                matrix_4.Dispose()
                            End If
                        End If

                        ' Slots 13 to 15 build a larger figure. Teki1_1_Kaihei2_8 is used here,
                        ' and again for 28-31, 32-35 and 36-39, in place of the Kaihei2_3 used by
                        ' slots 4 to 12. Both helpers run before any Rt1_* value of the slot is
                        ' read, for the same reason as in slots 4 to 12.
                        If i >= 13 And i <= 15 Then
                            Teki1_1_Kaihei2_8(i)
                            Teki1_1_Kaihei9_10(i)
                            Dim Gh_1 As Graphics
                            Dim matrix_1 As New System.Drawing.Drawing2D.Matrix
                            ' The pivot x is the image's left edge plus its full 92-pixel width,
                            ' and the pivot y is its top, so this left piece swings about its
                            ' top-right corner. The right piece below pivots at its top-left
                            ' corner, so both inner top corners stay in place as Rt1_10 changes.
                            ' The top moves down 5 pixels per unit of Rt1_3: Py = 200 and Rt1_3 =
                            ' 2 give a top of 204.
                            matrix_1.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 31 - 46 - 0.6 * ch_Teki1_1_Rt1_2(i) + 92, ch_Teki1_1_Py(i) - 25 + 40 + 29 - 50 + 5 * ch_Teki1_1_Rt1_3(i)))
                            Gh_1 = Graphics.FromImage(CanvasWork)
                            Gh_1.Transform = matrix_1
                            Gh_1.DrawImage(PicSt4_Szak5_Robo0_2.Image, CInt(ch_Teki1_1_Px(i) - 31 - 46 - 0.6 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 25 + 40 + 29 - 50 + 5 * ch_Teki1_1_Rt1_3(i), 92, 106)
                            Gh_1.Dispose()
                            matrix_1.Dispose()

                            Dim Gh_12 As Graphics
                            Dim matrix_13 As New System.Drawing.Drawing2D.Matrix
                            ' The right piece uses 1.4 rather than 1.5 times Rt1_10, so it turns
                            ' slightly less than the left one; Rt1_10 = 10 gives 14 degrees
                            ' against 15.
                            matrix_13.RotateAt(1.4 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 31 + 46 + 0.6 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 25 + 40 + 29 - 50 + 5 * ch_Teki1_1_Rt1_3(i)))
                            Gh_12 = Graphics.FromImage(CanvasWork)
                            Gh_12.Transform = matrix_13
                            Gh_12.DrawImage(PicSt4_Szak5_Robo0_3.Image, CInt(ch_Teki1_1_Px(i) - 31 + 46 + 0.6 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 25 + 40 + 29 - 50 + 5 * ch_Teki1_1_Rt1_3(i), 92, 106)
                            Gh_12.Dispose()
                            matrix_13.Dispose()

                            Dim Gh_2, Gh_3 As Graphics
                            Gh_2 = Graphics.FromImage(CanvasWork)
                            ' The Robo0_1 pair spreads 0.7 per unit of Rt1_2 and drops 3 per unit
                            ' of Rt1_3. The pieces drawn just before it drop 5 per unit, so the
                            ' two layers separate vertically as Rt1_3 grows.
                            Gh_2.DrawImage(PicSt4_Szak5_Robo0_1.Image, CInt(ch_Teki1_1_Px(i) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 25 + 40 - 30 + 3 * ch_Teki1_1_Rt1_3(i), 50, 70)
                            Gh_2.Dispose()
                            Gh_3 = Graphics.FromImage(CanvasWork)
                            Gh_3.DrawImage(PicSt4_Szak5_Robo0_1.Image, CInt(ch_Teki1_1_Px(i) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 25 + 40 - 30 + 3 * ch_Teki1_1_Rt1_3(i), 50, 70)
                            Gh_3.Dispose()

                            Dim Gh_5 As Graphics
                            Dim matrix_2 As New System.Drawing.Drawing2D.Matrix
                            ' The central PicSzak5 body and its strip use the same pivot and strip
                            ' geometry as slots 0 to 3. Here the angle comes from 0.8 * Rt1_10
                            ' instead of Mr1_1.
                            matrix_2.RotateAt(0.8 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                            Gh_5 = Graphics.FromImage(CanvasWork)
                            Gh_5.Transform = matrix_2
                            If (1 = 1) Then
                                Gh_5.DrawImage(PicSzak5_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) + 5, ch_Teki1_1_Py(i) - 25 + 7 - 9 * ch_Teki1_1_BkfCnt1_1(i)), New Size(20, 9 * ch_Teki1_1_BkfCnt1_1(i))), New Rectangle(New Point(0, 0), New Size(20, 68)), GraphicsUnit.Pixel)
                            End If
                            Gh_5.DrawImage(PicSzak5.Image, ch_Teki1_1_Px(i) - 25, ch_Teki1_1_Py(i) - 25, 80, 80)
                            Gh_5.Dispose()
                            matrix_2.Dispose()

                            Dim Gh_6, Gh_7, Gh_8, Gh_9 As Graphics
                            Gh_6 = Graphics.FromImage(CanvasWork)
                            ' Two unrotated PicSzak5 copies sit 22 pixels higher than the central
                            ' body, at Px - 65 and Px + 15, and each moves outward one pixel per
                            ' unit of Rt1_2.
                            Gh_6.DrawImage(PicSzak5.Image, ch_Teki1_1_Px(i) - 25 - 40 - ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 25 - 22, 80, 80)
                            Gh_6.Dispose()
                            Gh_7 = Graphics.FromImage(CanvasWork)
                            Gh_7.DrawImage(PicSzak5.Image, ch_Teki1_1_Px(i) - 25 + 40 + ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 25 - 22, 80, 80)
                            Gh_7.Dispose()

                            Gh_8 = Graphics.FromImage(CanvasWork)
                            ' Robo0_8 and Robo0_9 are the outermost side pieces. Their x adds both
                            ' Rt1_2 and 0.7 * Rt1_3 to a fixed 63-pixel gap, so either value
                            ' widens the figure. Their top works out to Py - 18.
                            Gh_8.DrawImage(PicSt4_Szak5_Robo0_8.Image, CInt(ch_Teki1_1_Px(i) - 31 - 46 - ch_Teki1_1_Rt1_2(i) - 0.7 * ch_Teki1_1_Rt1_3(i) - 63), ch_Teki1_1_Py(i) - 25 - 22 - 43 + 72, 92, 106)
                            Gh_8.Dispose()
                            Gh_9 = Graphics.FromImage(CanvasWork)
                            Gh_9.DrawImage(PicSt4_Szak5_Robo0_9.Image, CInt(ch_Teki1_1_Px(i) - 31 + 46 + ch_Teki1_1_Rt1_2(i) + 0.7 * ch_Teki1_1_Rt1_3(i) + 63), ch_Teki1_1_Py(i) - 25 - 22 - 43 + 72, 92, 106)
                            Gh_9.Dispose()

                            Dim Gh_10_1 As Graphics
                            Dim matrix_10_1 As New System.Drawing.Drawing2D.Matrix
                            ' The pivot is 25 pixels right of the image's left edge, half of its
                            ' 50-pixel width, and level with its top, so the piece swings about
                            ' its top centre. The unrounded pivot x converts to Integer with the
                            ' same half-to-even rounding as CInt, so pivot and image stay aligned.
                            matrix_10_1.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 10 - 25 - ch_Teki1_1_Rt1_2(i) - 0.7 * ch_Teki1_1_Rt1_3(i) - 108 + 25, ch_Teki1_1_Py(i) - 25 - 22 - 43 + 72 + 43))
                            Gh_10_1 = Graphics.FromImage(CanvasWork)
                            Gh_10_1.Transform = matrix_10_1
                            Gh_10_1.DrawImage(PicSt4_Szak5_Robo0_10.Image, CInt(ch_Teki1_1_Px(i) - 10 - 25 - ch_Teki1_1_Rt1_2(i) - 0.7 * ch_Teki1_1_Rt1_3(i) - 108), ch_Teki1_1_Py(i) - 25 - 22 - 43 + 72 + 43, 50, 200)
                            Gh_10_1.Dispose()
                            matrix_10_1.Dispose()

                            Dim Gh_10_2 As Graphics
                            Dim matrix_10_2 As New System.Drawing.Drawing2D.Matrix
                            ' The right Robo0_10 uses the mirrored x with the same +1.5 * Rt1_10
                            ' angle. Both pieces therefore swing in the same direction rather than
                            ' opposite ones.
                            matrix_10_2.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 10 + 25 + ch_Teki1_1_Rt1_2(i) + 0.7 * ch_Teki1_1_Rt1_3(i) + 108 + 25, ch_Teki1_1_Py(i) - 25 - 22 - 43 + 72 + 43))
                            Gh_10_2 = Graphics.FromImage(CanvasWork)
                            Gh_10_2.Transform = matrix_10_2
                            Gh_10_2.DrawImage(PicSt4_Szak5_Robo0_10.Image, CInt(ch_Teki1_1_Px(i) - 10 + 25 + ch_Teki1_1_Rt1_2(i) + 0.7 * ch_Teki1_1_Rt1_3(i) + 108), ch_Teki1_1_Py(i) - 25 - 22 - 43 + 72 + 43, 50, 200)
                            Gh_10_2.Dispose()
                            matrix_10_2.Dispose()

                            Dim Gh_4_1 As Graphics
                            Dim matrix_4_1 As New System.Drawing.Drawing2D.Matrix
                            ' Robo0_4 (240x100) pivots on its right edge, 50 below its top, which
                            ' is mid-height of its inner side. Robo0_5 on the right pivots on its
                            ' left edge at the same height. Both turn by -1.2 * Rt1_10.
                            matrix_4_1.RotateAt(-1.2 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 105 - 120 - ch_Teki1_1_Rt1_2(i) - 0.7 * ch_Teki1_1_Rt1_3(i) + 240, ch_Teki1_1_Py(i) - 25 - 22 - 43 + 50))
                            Gh_4_1 = Graphics.FromImage(CanvasWork)
                            Gh_4_1.Transform = matrix_4_1
                            Gh_4_1.DrawImage(PicSt4_Szak5_Robo0_4.Image, CInt(ch_Teki1_1_Px(i) - 105 - 120 - ch_Teki1_1_Rt1_2(i) - 0.7 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 25 - 22 - 43, 240, 100)
                            Gh_4_1.Dispose()
                            matrix_4_1.Dispose()

                            Dim Gh_4_2 As Graphics
                            Dim matrix_4_2 As New System.Drawing.Drawing2D.Matrix
                            matrix_4_2.RotateAt(-1.2 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 105 + 120 + ch_Teki1_1_Rt1_2(i) + 0.7 * ch_Teki1_1_Rt1_3(i), ch_Teki1_1_Py(i) - 25 - 22 - 43 + 50))
                            Gh_4_2 = Graphics.FromImage(CanvasWork)
                            Gh_4_2.Transform = matrix_4_2
                            Gh_4_2.DrawImage(PicSt4_Szak5_Robo0_5.Image, CInt(ch_Teki1_1_Px(i) - 105 + 120 + ch_Teki1_1_Rt1_2(i) + 0.7 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 25 - 22 - 43, 240, 100)
                            Gh_4_2.Dispose()
                            matrix_4_2.Dispose()

                            Dim Gh_6_1 As Graphics
                            Dim matrix_6_1 As New System.Drawing.Drawing2D.Matrix
                            ' Robo0_6 is 60x70, placed at Px - 15, Py - 50, and turns about (Px +
                            ' 15, Py - 15), its own box centre. Its angle has the opposite sign to
                            ' the central body's 0.8 * Rt1_10.
                            matrix_6_1.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 15 + 30, ch_Teki1_1_Py(i) - 25 - 25 + 35))
                            Gh_6_1 = Graphics.FromImage(CanvasWork)
                            Gh_6_1.Transform = matrix_6_1
                            Gh_6_1.DrawImage(PicSt4_Szak5_Robo0_6.Image, ch_Teki1_1_Px(i) - 15, ch_Teki1_1_Py(i) - 25 - 25, 60, 70)
                            Gh_6_1.Dispose()
                            matrix_6_1.Dispose()

                            Dim Gh_7_1 As Graphics
                            Dim matrix_7_1 As New System.Drawing.Drawing2D.Matrix
                            ' The Robo0_7 columns (100x240) are also pushed out by 0.8 * Rt1_4,
                            ' the only use of Rt1_4 in this range. They pivot at their horizontal
                            ' centre, 101 pixels below the top.
                            matrix_7_1.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 35 - 50 - ch_Teki1_1_Rt1_2(i) - 0.7 * ch_Teki1_1_Rt1_3(i) - 0.8 * ch_Teki1_1_Rt1_4(i) + 50, ch_Teki1_1_Py(i) - 25 - 22 - 43 - 50 + 101))
                            Gh_7_1 = Graphics.FromImage(CanvasWork)
                            Gh_7_1.Transform = matrix_7_1
                            ' The strip's width and height both grow with BkfCnt1_1, by 9.4 and 16
                            ' per unit. Its x moves left by half the width, 4.7 per unit, so it
                            ' stays centred on the column. Its bottom stays 22 below the column
                            ' top. BkfCnt1_1 = 5 gives a 47x80 box whose left edge is the column x
                            ' plus 26.5, and CInt rounds that together with the rest of the sum.
                            ' It is drawn before the column, so the column covers the overlap.
                            Gh_7_1.DrawImage(PicSt4_Szak5_Robo0_7_Bkf00.Image, CInt(ch_Teki1_1_Px(i) - 35 - 50 - ch_Teki1_1_Rt1_2(i) - 0.7 * ch_Teki1_1_Rt1_3(i) - 0.8 * ch_Teki1_1_Rt1_4(i) + 3 + 47 - 4.7 * ch_Teki1_1_BkfCnt1_1(i)), ch_Teki1_1_Py(i) - 25 - 22 - 43 - 50 + 22 - 16 * ch_Teki1_1_BkfCnt1_1(i), CInt(9.4 * ch_Teki1_1_BkfCnt1_1(i)), 16 * ch_Teki1_1_BkfCnt1_1(i))
                            Gh_7_1.DrawImage(PicSt4_Szak5_Robo0_7.Image, CInt(ch_Teki1_1_Px(i) - 35 - 50 - ch_Teki1_1_Rt1_2(i) - 0.7 * ch_Teki1_1_Rt1_3(i) - 0.8 * ch_Teki1_1_Rt1_4(i)), ch_Teki1_1_Py(i) - 25 - 22 - 43 - 50, 100, 240)
                            Gh_7_1.Dispose()
                            matrix_7_1.Dispose()

                            Dim Gh_7_2 As Graphics
                            Dim matrix_7_2 As New System.Drawing.Drawing2D.Matrix
                            matrix_7_2.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 35 + 50 + ch_Teki1_1_Rt1_2(i) + 0.7 * ch_Teki1_1_Rt1_3(i) + 0.8 * ch_Teki1_1_Rt1_4(i) + 50, ch_Teki1_1_Py(i) - 25 - 22 - 43 - 50 + 101))
                            Gh_7_2 = Graphics.FromImage(CanvasWork)
                            Gh_7_2.Transform = matrix_7_2
                            Gh_7_2.DrawImage(PicSt4_Szak5_Robo0_7_Bkf00.Image, CInt(ch_Teki1_1_Px(i) - 35 + 50 + ch_Teki1_1_Rt1_2(i) + 0.7 * ch_Teki1_1_Rt1_3(i) + 0.8 * ch_Teki1_1_Rt1_4(i) + 3 + 47 - 4.7 * ch_Teki1_1_BkfCnt1_1(i)), ch_Teki1_1_Py(i) - 25 - 22 - 43 - 50 + 22 - 16 * ch_Teki1_1_BkfCnt1_1(i), CInt(9.4 * ch_Teki1_1_BkfCnt1_1(i)), 16 * ch_Teki1_1_BkfCnt1_1(i))
                            Gh_7_2.DrawImage(PicSt4_Szak5_Robo0_7.Image, CInt(ch_Teki1_1_Px(i) - 35 + 50 + ch_Teki1_1_Rt1_2(i) + 0.7 * ch_Teki1_1_Rt1_3(i) + 0.8 * ch_Teki1_1_Rt1_4(i)), ch_Teki1_1_Py(i) - 25 - 22 - 43 - 50, 100, 240)
                            Gh_7_2.Dispose()
                            matrix_7_2.Dispose()


                        End If

                        '' No.16-19
                        If i >= 16 And i <= 19 Then
                            Dim Gh_11 As Graphics
                            Dim matrix2 As New System.Drawing.Drawing2D.Matrix
                            ' Slots 16 to 19 add 180 degrees to Mr1_1, so at Mr1_1 = 0 the images
                            ' are drawn upside down. They turn about (Px + 15, Py + 15), the
                            ' centre of the 74x68 Hou01 box. No Kaihei helper runs for this range
                            ' or for 20 to 27, so only Px, Py, Mr1_1 and BkfCnt1_1 affect these
                            ' slots.
                            matrix2.RotateAt(180 + ch_Teki1_1_Mr1_1(i), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                            Gh_11 = Graphics.FromImage(CanvasWork)
                            Gh_11.Transform = matrix2
                            If (1 = 1) Then
                                ' The strip is 26 wide at Px + 2, which centres it on Px + 15. Its
                                ' height is 8 per unit of BkfCnt1_1, with the bottom fixed at Py -
                                ' 12. The five-argument overload scales the whole image into that
                                ' box.
                                Gh_11.DrawImage(PicSzak7_Hou01_Bkf00.Image, ch_Teki1_1_Px(i) + 2, ch_Teki1_1_Py(i) - 19 + 7 - 8 * ch_Teki1_1_BkfCnt1_1(i), 26, 8 * ch_Teki1_1_BkfCnt1_1(i))
                            End If
                            Gh_11.DrawImage(PicSzak7_Hou01.Image, ch_Teki1_1_Px(i) - 22, ch_Teki1_1_Py(i) - 19, 74, 68)
                            ' Hou02 follows the same shake rule as slots 4 to 12. It rises by a
                            ' new Rnd.Next(12) value only while Py is within 80 through B480 -
                            ' 100.
                            If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                Gh_11.DrawImage(PicSzak7_Hou02.Image, ch_Teki1_1_Px(i) - 3, ch_Teki1_1_Py(i) - 19 + 54 - Rnd.Next(12), 36, 64)
                            Else
                                Gh_11.DrawImage(PicSzak7_Hou02.Image, ch_Teki1_1_Px(i) - 3, ch_Teki1_1_Py(i) - 19 + 54, 36, 64)
                            End If
                            Gh_11.Dispose()
                            matrix2.Dispose()

                        End If

                        If i >= 20 And i <= 27 Then
                            Dim Gh_17 As Graphics
                            Dim matrix As New System.Drawing.Drawing2D.Matrix
                            ' The pivot and the 180-degree offset match slots 16 to 19, so the
                            ' extra Hou00 layer turns with the rest.
                            matrix.RotateAt(180 + ch_Teki1_1_Mr1_1(i), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))

                            Gh_17 = Graphics.FromImage(CanvasWork)
                            Gh_17.Transform = matrix
                            ' Hou00 (74x126) is also centred on (Px + 15, Py + 15) and is drawn
                            ' first, so the strip, Hou01 and Hou02 all appear on top of it. Apart
                            ' from that layer, this range matches slots 16 to 19.
                            Gh_17.DrawImage(PicSzak7_Hou00.Image, ch_Teki1_1_Px(i) - 22, ch_Teki1_1_Py(i) - 48, 74, 126)
                            If (1 = 1) Then
                                Gh_17.DrawImage(PicSzak7_Hou01_Bkf00.Image, ch_Teki1_1_Px(i) + 2, ch_Teki1_1_Py(i) - 19 + 7 - 8 * ch_Teki1_1_BkfCnt1_1(i), 26, 8 * ch_Teki1_1_BkfCnt1_1(i))
                            End If
                            Gh_17.DrawImage(PicSzak7_Hou01.Image, ch_Teki1_1_Px(i) - 22, ch_Teki1_1_Py(i) - 19, 74, 68)
                            If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                Gh_17.DrawImage(PicSzak7_Hou02.Image, ch_Teki1_1_Px(i) - 3, ch_Teki1_1_Py(i) - 19 + 54 - Rnd.Next(12), 36, 64)
                            Else
                                Gh_17.DrawImage(PicSzak7_Hou02.Image, ch_Teki1_1_Px(i) - 3, ch_Teki1_1_Py(i) - 19 + 54, 36, 64)
                            End If
                            Gh_17.Dispose()
                            matrix.Dispose()
                        End If

                        If i >= 28 And i <= 31 Then
                            Teki1_1_Kaihei2_8(i)
                            Teki1_1_Kaihei9_10(i)
                            ' Slots 28 to 31 mix unrotated layers with three rotated Hou01 groups
                            ' at the end. Gh_25 is reused for several draws. Each reuse takes a
                            ' new Graphics from FromImage after the previous one is disposed, so
                            ' no transform or state carries over.
                            Dim Gh_17, Gh_18, Gh_19, Gh_20, Gh_21, Gh_22, Gh_23, Gh_24, Gh_25 As Graphics
                            Gh_17 = Graphics.FromImage(CanvasWork)
                            ' The Hou0_7 pair sits at Py - 113 and spreads 0.8 per unit of Rt1_2
                            ' from Px - 59 and Px + 15. For example, Rt1_2 = 5 gives x = Px - 63
                            ' and Px + 19.
                            Gh_17.DrawImage(PicSt4_Szak7_Hou0_7.Image, CInt(ch_Teki1_1_Px(i) - 22 - 37 - 0.8 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 48 - 26 - 39, 74, 68)
                            Gh_17.Dispose()
                            Gh_18 = Graphics.FromImage(CanvasWork)
                            Gh_18.DrawImage(PicSt4_Szak7_Hou0_7.Image, CInt(ch_Teki1_1_Px(i) - 22 + 37 + 0.8 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 48 - 26 - 39, 74, 68)
                            Gh_18.Dispose()

                            Gh_19 = Graphics.FromImage(CanvasWork)
                            ' The Hou0_3 pair (70x160) hangs lower, with its top at Py - 6. It
                            ' spreads only 0.6 per unit of Rt1_2, so the upper and lower pairs
                            ' drift apart at different rates.
                            Gh_19.DrawImage(PicSt4_Szak7_Hou0_3.Image, CInt(ch_Teki1_1_Px(i) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 48 + 42, 70, 160)
                            Gh_19.Dispose()
                            Gh_20 = Graphics.FromImage(CanvasWork)
                            Gh_20.DrawImage(PicSt4_Szak7_Hou0_3.Image, CInt(ch_Teki1_1_Px(i) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 48 + 42, 70, 160)
                            Gh_20.Dispose()

                            Gh_21 = Graphics.FromImage(CanvasWork)
                            ' The strip and the Hou00 body are both unrotated and centred on Px +
                            ' 15. The strip's bottom is fixed at Py - 41. Hou00 is drawn after it
                            ' and covers any overlap.
                            Gh_21.DrawImage(PicSzak7_Hou01_Bkf00.Image, ch_Teki1_1_Px(i) + 2, ch_Teki1_1_Py(i) - 48 + 7 - 8 * ch_Teki1_1_BkfCnt1_1(i), 26, 8 * ch_Teki1_1_BkfCnt1_1(i))
                            Gh_21.Dispose()
                            Gh_22 = Graphics.FromImage(CanvasWork)
                            Gh_22.DrawImage(PicSzak7_Hou00.Image, ch_Teki1_1_Px(i) - 22, ch_Teki1_1_Py(i) - 48, 74, 126)
                            Gh_22.Dispose()

                            Gh_23 = Graphics.FromImage(CanvasWork)
                            ' Each Hou0_6_Bkf00 strip is centred on its 160-wide Hou0_6 panel
                            ' (panel x + 80, minus half of 7.6 per unit), with its bottom fixed 32
                            ' pixels below the panel top. BkfCnt1_1 = 5 gives a 38x90 box. Each
                            ' strip is drawn before its panel, so the panel covers the overlap.
                            ' The panels move out by 0.8 * Rt1_2 + 2.7 * Rt1_3.
                            Gh_23.DrawImage(PicSt4_Szak7_Hou0_6_Bkf00.Image, CInt(ch_Teki1_1_Px(i) - 65 - 80 - 0.8 * ch_Teki1_1_Rt1_2(i) - 2.7 * ch_Teki1_1_Rt1_3(i) + 42 + 38 - 3.8 * ch_Teki1_1_BkfCnt1_1(i)), ch_Teki1_1_Py(i) - 48 - 26 - 20 - 118 + 32 - 18 * ch_Teki1_1_BkfCnt1_1(i), CInt(7.6 * ch_Teki1_1_BkfCnt1_1(i)), 18 * ch_Teki1_1_BkfCnt1_1(i))
                            Gh_23.Dispose()
                            Gh_24 = Graphics.FromImage(CanvasWork)
                            Gh_24.DrawImage(PicSt4_Szak7_Hou0_6.Image, CInt(ch_Teki1_1_Px(i) - 65 - 80 - 0.8 * ch_Teki1_1_Rt1_2(i) - 2.7 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 48 - 26 - 20 - 118, 160, 200)
                            Gh_24.Dispose()
                            Gh_25 = Graphics.FromImage(CanvasWork)
                            Gh_25.DrawImage(PicSt4_Szak7_Hou0_6_Bkf00.Image, CInt(ch_Teki1_1_Px(i) - 65 + 80 + 0.8 * ch_Teki1_1_Rt1_2(i) + 2.7 * ch_Teki1_1_Rt1_3(i) + 42 + 38 - 3.8 * ch_Teki1_1_BkfCnt1_1(i)), ch_Teki1_1_Py(i) - 48 - 26 - 20 - 118 + 32 - 18 * ch_Teki1_1_BkfCnt1_1(i), CInt(7.6 * ch_Teki1_1_BkfCnt1_1(i)), 18 * ch_Teki1_1_BkfCnt1_1(i))
                            Gh_25.Dispose()
                            Gh_25 = Graphics.FromImage(CanvasWork)
                            Gh_25.DrawImage(PicSt4_Szak7_Hou0_6.Image, CInt(ch_Teki1_1_Px(i) - 65 + 80 + 0.8 * ch_Teki1_1_Rt1_2(i) + 2.7 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 48 - 26 - 20 - 118, 160, 200)
                            Gh_25.Dispose()

                            Gh_25 = Graphics.FromImage(CanvasWork)
                            ' Hou0_5 (74x150) is drawn next, then Hou0_4 (74x68), over the inner
                            ' sides. Hou0_5 uses 2.6 * Rt1_3 rather than the panels' 2.7, and
                            ' Hou0_4 ignores Rt1_3 entirely, so a larger Rt1_3 opens a growing gap
                            ' between these layers.
                            Gh_25.DrawImage(PicSt4_Szak7_Hou0_5.Image, CInt(ch_Teki1_1_Px(i) - 22 - 37 - 0.8 * ch_Teki1_1_Rt1_2(i) - 2.6 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 48 - 26 - 20, 74, 150)
                            Gh_25.Dispose()
                            Gh_25 = Graphics.FromImage(CanvasWork)
                            Gh_25.DrawImage(PicSt4_Szak7_Hou0_5.Image, CInt(ch_Teki1_1_Px(i) - 22 + 37 + 0.8 * ch_Teki1_1_Rt1_2(i) + 2.6 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 48 - 26 - 20, 74, 150)
                            Gh_25.Dispose()

                            Gh_25 = Graphics.FromImage(CanvasWork)
                            Gh_25.DrawImage(PicSt4_Szak7_Hou0_4.Image, CInt(ch_Teki1_1_Px(i) - 22 - 37 - 0.8 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 48 - 26, 74, 68)
                            Gh_25.Dispose()
                            Gh_25 = Graphics.FromImage(CanvasWork)
                            Gh_25.DrawImage(PicSt4_Szak7_Hou0_4.Image, CInt(ch_Teki1_1_Px(i) - 22 + 37 + 0.8 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 48 - 26, 74, 68)
                            Gh_25.Dispose()

                            Dim Gh_32_1 As Graphics
                            Dim matrix32_1 As New System.Drawing.Drawing2D.Matrix
                            ' The central Hou01 group turns +1.5 * Rt1_10 about (Px + 15, Py +
                            ' 15), its box centre. Hou0_8 takes the place of Hou02 here but uses
                            ' the same Py band for the shake.
                            matrix32_1.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 22 + 37, ch_Teki1_1_Py(i) - 19 + 34))
                            Gh_32_1 = Graphics.FromImage(CanvasWork)
                            Gh_32_1.Transform = matrix32_1
                            Gh_32_1.DrawImage(PicSzak7_Hou01_Bkf00.Image, ch_Teki1_1_Px(i) + 2, ch_Teki1_1_Py(i) - 19 + 7 - 8 * ch_Teki1_1_BkfCnt1_1(i), 26, 8 * ch_Teki1_1_BkfCnt1_1(i))
                            Gh_32_1.DrawImage(PicSzak7_Hou01.Image, ch_Teki1_1_Px(i) - 22, ch_Teki1_1_Py(i) - 19, 74, 68)

                            If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                Gh_32_1.DrawImage(PicSt4_Szak7_Hou0_8.Image, ch_Teki1_1_Px(i) - 22, ch_Teki1_1_Py(i) - 19 + 46 - Rnd.Next(12), 74, 92)
                            Else
                                Gh_32_1.DrawImage(PicSt4_Szak7_Hou0_8.Image, ch_Teki1_1_Px(i) - 22, ch_Teki1_1_Py(i) - 19 + 46, 74, 92)
                            End If
                            Gh_32_1.Dispose()
                            matrix32_1.Dispose()

                            Dim Gh_32_2 As Graphics
                            Dim matrix32_2 As New System.Drawing.Drawing2D.Matrix
                            ' Each side group repeats the central Hou01, strip and Hou02 layout on
                            ' a Hou0_6 panel, offset 43 right and 82 down from the panel's corner.
                            ' The pivot adds 37 and 34, half of 74 and half of 68, to that point,
                            ' which is the centre of the Hou01 box. The left group turns +1.5 *
                            ' Rt1_10 and the right group -1.5 * Rt1_10, so they mirror each other.
                            matrix32_2.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 65 - 80 - 0.8 * ch_Teki1_1_Rt1_2(i) - 2.7 * ch_Teki1_1_Rt1_3(i) + 43 + 37, ch_Teki1_1_Py(i) - 48 - 26 - 20 - 118 + 82 + 34))
                            Gh_32_2 = Graphics.FromImage(CanvasWork)
                            Gh_32_2.Transform = matrix32_2
                            Gh_32_2.DrawImage(PicSzak7_Hou01_Bkf00.Image, CInt(ch_Teki1_1_Px(i) - 65 - 80 - 0.8 * ch_Teki1_1_Rt1_2(i) - 2.7 * ch_Teki1_1_Rt1_3(i) + 43 + 24), ch_Teki1_1_Py(i) - 48 - 26 - 20 - 118 + 82 + 7 - 8 * ch_Teki1_1_BkfCnt1_1(i), 26, 8 * ch_Teki1_1_BkfCnt1_1(i))
                            Gh_32_2.DrawImage(PicSzak7_Hou01.Image, CInt(ch_Teki1_1_Px(i) - 65 - 80 - 0.8 * ch_Teki1_1_Rt1_2(i) - 2.7 * ch_Teki1_1_Rt1_3(i) + 43), ch_Teki1_1_Py(i) - 48 - 26 - 20 - 118 + 82, 74, 68)

                            If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                ' The band test uses the slot's own Py, not this group's shifted
                                ' y. All three groups therefore shake or stay still together, each
                                ' with its own Rnd.Next(12) value.
                                Gh_32_2.DrawImage(PicSzak7_Hou02.Image, CInt(ch_Teki1_1_Px(i) - 65 - 80 - 0.8 * ch_Teki1_1_Rt1_2(i) - 2.7 * ch_Teki1_1_Rt1_3(i) + 43 + 19), ch_Teki1_1_Py(i) - 48 - 26 - 20 - 118 + 82 + 56 - Rnd.Next(12), 36, 64)
                            Else
                                Gh_32_2.DrawImage(PicSzak7_Hou02.Image, CInt(ch_Teki1_1_Px(i) - 65 - 80 - 0.8 * ch_Teki1_1_Rt1_2(i) - 2.7 * ch_Teki1_1_Rt1_3(i) + 43 + 19), ch_Teki1_1_Py(i) - 48 - 26 - 20 - 118 + 82 + 56, 36, 64)
                            End If
                            Gh_32_2.Dispose()
                            matrix32_2.Dispose()

                            Dim Gh_32_3 As Graphics
                            Dim matrix32_3 As New System.Drawing.Drawing2D.Matrix
                            matrix32_3.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 65 + 80 + 0.8 * ch_Teki1_1_Rt1_2(i) + 2.7 * ch_Teki1_1_Rt1_3(i) + 43 + 37, ch_Teki1_1_Py(i) - 48 - 26 - 20 - 118 + 82 + 34))
                            Gh_32_3 = Graphics.FromImage(CanvasWork)
                            Gh_32_3.Transform = matrix32_3
                            Gh_32_3.DrawImage(PicSzak7_Hou01_Bkf00.Image, CInt(ch_Teki1_1_Px(i) - 65 + 80 + 0.8 * ch_Teki1_1_Rt1_2(i) + 2.7 * ch_Teki1_1_Rt1_3(i) + 43 + 24), ch_Teki1_1_Py(i) - 48 - 26 - 20 - 118 + 82 + 7 - 8 * ch_Teki1_1_BkfCnt1_1(i), 26, 8 * ch_Teki1_1_BkfCnt1_1(i))
                            Gh_32_3.DrawImage(PicSzak7_Hou01.Image, CInt(ch_Teki1_1_Px(i) - 65 + 80 + 0.8 * ch_Teki1_1_Rt1_2(i) + 2.7 * ch_Teki1_1_Rt1_3(i) + 43), ch_Teki1_1_Py(i) - 48 - 26 - 20 - 118 + 82, 74, 68)

                            If ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                Gh_32_3.DrawImage(PicSzak7_Hou02.Image, CInt(ch_Teki1_1_Px(i) - 65 + 80 + 0.8 * ch_Teki1_1_Rt1_2(i) + 2.7 * ch_Teki1_1_Rt1_3(i) + 43 + 19), ch_Teki1_1_Py(i) - 48 - 26 - 20 - 118 + 82 + 56 - Rnd.Next(12), 36, 64)
                            Else
                                Gh_32_3.DrawImage(PicSzak7_Hou02.Image, CInt(ch_Teki1_1_Px(i) - 65 + 80 + 0.8 * ch_Teki1_1_Rt1_2(i) + 2.7 * ch_Teki1_1_Rt1_3(i) + 43 + 19), ch_Teki1_1_Py(i) - 48 - 26 - 20 - 118 + 82 + 56, 36, 64)
                            End If
                            Gh_32_3.Dispose()
                            matrix32_3.Dispose()

                        End If

                        If i >= 32 And i <= 35 Then
                            Teki1_1_Kaihei2_8(i)
                            Teki1_1_Kaihei9_10(i)
                            ''振替の為のGh
                            Dim Gh_8_1 As Graphics
                            Dim matrix8_1 As New System.Drawing.Drawing2D.Matrix
                            ' Slots 32 to 35 follow the scheme of 13 to 15 with Szak6 images and
                            ' different factors. The top pieces spread only 0.3 per unit of Rt1_2,
                            ' both turn by -Rt1_10, and each pivots at its inner top corner: the
                            ' right edge of the left piece and the left edge of the right piece.
                            matrix8_1.RotateAt(0 - ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 26 - 41 - 0.3 * ch_Teki1_1_Rt1_2(i) + 82, ch_Teki1_1_Py(i) - 25 + 47 + 23 - 50 + 5 * ch_Teki1_1_Rt1_3(i)))
                            Gh_8_1 = Graphics.FromImage(CanvasWork)
                            Gh_8_1.Transform = matrix8_1
                            Gh_8_1.DrawImage(PicSt4_Szak6_Robo0_2.Image, CInt(ch_Teki1_1_Px(i) - 26 - 41 - 0.3 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 25 + 47 + 23 - 50 + 5 * ch_Teki1_1_Rt1_3(i), 82, 122)
                            Gh_8_1.Dispose()
                            matrix8_1.Dispose()

                            Dim Gh_8_2 As Graphics
                            Dim matrix8_2 As New System.Drawing.Drawing2D.Matrix
                            matrix8_2.RotateAt(0 - ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 26 + 41 + 0.3 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 25 + 47 + 23 - 50 + 5 * ch_Teki1_1_Rt1_3(i)))
                            Gh_8_2 = Graphics.FromImage(CanvasWork)
                            Gh_8_2.Transform = matrix8_2
                            Gh_8_2.DrawImage(PicSt4_Szak6_Robo0_3.Image, CInt(ch_Teki1_1_Px(i) - 26 + 41 + 0.3 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 25 + 47 + 23 - 50 + 5 * ch_Teki1_1_Rt1_3(i), 82, 122)
                            Gh_8_2.Dispose()
                            matrix8_2.Dispose()

                            Dim Gh_9, Gh_10 As Graphics
                            Gh_9 = Graphics.FromImage(CanvasWork)
                            ' The Robo0_1 pair (60x70) uses the same 0.3 spread as the pieces
                            ' above. It drops 3 per unit of Rt1_3 against their 5, so the layers
                            ' separate vertically as Rt1_3 grows.
                            Gh_9.DrawImage(PicSt4_Szak6_Robo0_1.Image, CInt(ch_Teki1_1_Px(i) - 15 - 30 - 0.3 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 25 + 47 - 30 + 3 * ch_Teki1_1_Rt1_3(i), 60, 70)
                            Gh_9.Dispose()
                            Gh_10 = Graphics.FromImage(CanvasWork)
                            Gh_10.DrawImage(PicSt4_Szak6_Robo0_1.Image, CInt(ch_Teki1_1_Px(i) - 15 + 30 + 0.3 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 25 + 47 - 30 + 3 * ch_Teki1_1_Rt1_3(i), 60, 70)
                            Gh_10.Dispose()

                            Dim Gh_17 As Graphics
                            Dim matrix3 As New System.Drawing.Drawing2D.Matrix
                            ' The central PicSzak6 body (80x80 at Px - 25, Py - 25) turns by -0.8
                            ' * Rt1_10 about its centre (Px + 15, Py + 15). Its strip is 26 wide
                            ' at Px + 2 and grows 10 pixels per unit of BkfCnt1_1, with the bottom
                            ' fixed at Py + 12.
                            matrix3.RotateAt(-0.8 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 25 + 40, ch_Teki1_1_Py(i) - 25 + 40))
                            Gh_17 = Graphics.FromImage(CanvasWork)
                            Gh_17.Transform = matrix3
                            If (1 = 1) Then
                                Gh_17.DrawImage(PicSt4_Szak6_Robo0_0_Bkf00.Image, ch_Teki1_1_Px(i) + 2, ch_Teki1_1_Py(i) - 25 + 37 - 10 * ch_Teki1_1_BkfCnt1_1(i), 26, 10 * ch_Teki1_1_BkfCnt1_1(i))
                            End If
                            Gh_17.DrawImage(PicSzak6.Image, ch_Teki1_1_Px(i) - 25, ch_Teki1_1_Py(i) - 25, 80, 80)
                            Gh_17.Dispose()
                            matrix3.Dispose()

                            Dim Gh_Left, Gh_Right As Graphics
                            Gh_Left = Graphics.FromImage(CanvasWork)
                            ' Two unrotated PicSzak6 copies sit 33 above the body, at Px - 65 and
                            ' Px + 15, and move out one pixel per unit of Rt1_2.
                            Gh_Left.DrawImage(PicSzak6.Image, ch_Teki1_1_Px(i) - 25 - 40 - ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 25 - 33, 80, 80)
                            Gh_Left.Dispose()
                            Gh_Right = Graphics.FromImage(CanvasWork)
                            Gh_Right.DrawImage(PicSzak6.Image, ch_Teki1_1_Px(i) - 25 + 40 + ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 25 - 33, 80, 80)
                            Gh_Right.Dispose()


                            Dim Gh_13_1 As Graphics
                            Dim matrix13_1 As New System.Drawing.Drawing2D.Matrix
                            ' Robo0_9 and Robo0_10 (138x158) turn by -3 and +3 times Rt1_10, the
                            ' largest angle factor in this method; Rt1_10 = 10 gives 30 degrees
                            ' each way. The pivot sits 36 below the image top and 4 pixels from
                            ' the horizontal centre, on the side facing Px.
                            matrix13_1.RotateAt(-3 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 54 - 69 - ch_Teki1_1_Rt1_2(i) - 3.1 * ch_Teki1_1_Rt1_3(i) - 30 + 69 + 4, ch_Teki1_1_Py(i) - 25 - 33 - 32 + 52 + 31 + 36))
                            Gh_13_1 = Graphics.FromImage(CanvasWork)
                            Gh_13_1.Transform = matrix13_1
                            Gh_13_1.DrawImage(PicSt4_Szak6_Robo0_9.Image, CInt(ch_Teki1_1_Px(i) - 54 - 69 - ch_Teki1_1_Rt1_2(i) - 3.1 * ch_Teki1_1_Rt1_3(i) - 30), ch_Teki1_1_Py(i) - 25 - 33 - 32 + 52 + 31, 138, 158)
                            Gh_13_1.Dispose()
                            matrix13_1.Dispose()

                            Dim Gh_13_2 As Graphics
                            Dim matrix13_2 As New System.Drawing.Drawing2D.Matrix
                            matrix13_2.RotateAt(3 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 54 + 69 + ch_Teki1_1_Rt1_2(i) + 3.1 * ch_Teki1_1_Rt1_3(i) + 30 + 69 - 4, ch_Teki1_1_Py(i) - 25 - 33 - 32 + 52 + 31 + 36))
                            Gh_13_2 = Graphics.FromImage(CanvasWork)
                            Gh_13_2.Transform = matrix13_2
                            Gh_13_2.DrawImage(PicSt4_Szak6_Robo0_10.Image, CInt(ch_Teki1_1_Px(i) - 54 + 69 + ch_Teki1_1_Rt1_2(i) + 3.1 * ch_Teki1_1_Rt1_3(i) + 30), ch_Teki1_1_Py(i) - 25 - 33 - 32 + 52 + 31, 138, 158)
                            Gh_13_2.Dispose()
                            matrix13_2.Dispose()

                            Dim Gh_15, Gh_14 As Graphics
                            Gh_15 = Graphics.FromImage(CanvasWork)
                            ' The Robo0_8 pair (40x80) starts 42 pixels out from Px - 25 and Px +
                            ' 15. It shares the 3.1 * Rt1_3 spread of the larger pieces and adds
                            ' one pixel per unit of Rt1_2.
                            Gh_15.DrawImage(PicSt4_Szak6_Robo0_8.Image, CInt(ch_Teki1_1_Px(i) - 5 - 20 - ch_Teki1_1_Rt1_2(i) - 3.1 * ch_Teki1_1_Rt1_3(i) - 42), ch_Teki1_1_Py(i) - 25 - 33 - 32 + 52, 40, 80)
                            Gh_15.Dispose()
                            Gh_14 = Graphics.FromImage(CanvasWork)
                            Gh_14.DrawImage(PicSt4_Szak6_Robo0_8.Image, CInt(ch_Teki1_1_Px(i) - 5 + 20 + ch_Teki1_1_Rt1_2(i) + 3.1 * ch_Teki1_1_Rt1_3(i) + 42), ch_Teki1_1_Py(i) - 25 - 33 - 32 + 52, 40, 80)
                            Gh_14.Dispose()

                            Dim Gh_10_1 As Graphics
                            Dim matrix10_1 As New System.Drawing.Drawing2D.Matrix
                            ' Robo0_5 and Robo0_6 (160x80) both turn +0.8 * Rt1_10. The left one
                            ' pivots on its right edge and the right one on its left edge, each 40
                            ' below its top, which is mid-height.
                            matrix10_1.RotateAt(0.8 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 65 - 80 - ch_Teki1_1_Rt1_2(i) - 3.1 * ch_Teki1_1_Rt1_3(i) + 160, ch_Teki1_1_Py(i) - 25 - 33 - 32 + 40))
                            Gh_10_1 = Graphics.FromImage(CanvasWork)
                            Gh_10_1.Transform = matrix10_1
                            Gh_10_1.DrawImage(PicSt4_Szak6_Robo0_5.Image, CInt(ch_Teki1_1_Px(i) - 65 - 80 - ch_Teki1_1_Rt1_2(i) - 3.1 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 25 - 33 - 32, 160, 80)
                            Gh_10_1.Dispose()
                            matrix10_1.Dispose()

                            Dim Gh_11_1 As Graphics
                            Dim matrix11_1 As New System.Drawing.Drawing2D.Matrix
                            matrix11_1.RotateAt(0.8 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 65 + 80 + ch_Teki1_1_Rt1_2(i) + 3.1 * ch_Teki1_1_Rt1_3(i), ch_Teki1_1_Py(i) - 25 - 33 - 32 + 40))
                            Gh_11_1 = Graphics.FromImage(CanvasWork)
                            Gh_11_1.Transform = matrix11_1
                            Gh_11_1.DrawImage(PicSt4_Szak6_Robo0_6.Image, CInt(ch_Teki1_1_Px(i) - 65 + 80 + ch_Teki1_1_Rt1_2(i) + 3.1 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 25 - 33 - 32, 160, 80)
                            Gh_11_1.Dispose()
                            matrix11_1.Dispose()

                            Dim Gh_11_2 As Graphics
                            Dim matrix11_2 As New System.Drawing.Drawing2D.Matrix
                            ' Robo0_4 (50x60 at Px - 10, Py - 45) turns +1.2 * Rt1_10 about its
                            ' own box centre, (Px + 15, Py - 15).
                            matrix11_2.RotateAt(1.2 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 10 + 25, ch_Teki1_1_Py(i) - 25 - 20 + 30))
                            Gh_11_2 = Graphics.FromImage(CanvasWork)
                            Gh_11_2.Transform = matrix11_2
                            Gh_11_2.DrawImage(PicSt4_Szak6_Robo0_4.Image, ch_Teki1_1_Px(i) - 10, ch_Teki1_1_Py(i) - 25 - 20, 50, 60)
                            Gh_11_2.Dispose()
                            matrix11_2.Dispose()

                            Dim Gh_16 As Graphics
                            Dim matrix_16 As New System.Drawing.Drawing2D.Matrix
                            ' The Robo0_7 columns (90x220) move out one pixel per unit of Rt1_2
                            ' and of Rt1_3, and pivot at their horizontal centre, 166 below the
                            ' top. Each strip grows 5.2 wide and 20 high per unit of BkfCnt1_1. It
                            ' is centred on the same x, and its bottom stays 93 below the column
                            ' top.
                            matrix_16.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 30 - 45 - ch_Teki1_1_Rt1_2(i) - ch_Teki1_1_Rt1_3(i) + 45, ch_Teki1_1_Py(i) - 25 - 33 - 32 - 128 + 166))
                            Gh_16 = Graphics.FromImage(CanvasWork)
                            Gh_16.Transform = matrix_16
                            Gh_16.DrawImage(PicSt4_Szak6_Robo0_7_Bkf00.Image, CInt(ch_Teki1_1_Px(i) - 30 - 45 - ch_Teki1_1_Rt1_2(i) - ch_Teki1_1_Rt1_3(i) + 19 + 26 - 2.6 * ch_Teki1_1_BkfCnt1_1(i)), ch_Teki1_1_Py(i) - 25 - 33 - 32 - 128 + 93 - 20 * ch_Teki1_1_BkfCnt1_1(i), CInt(5.2 * ch_Teki1_1_BkfCnt1_1(i)), 20 * ch_Teki1_1_BkfCnt1_1(i))
                            Gh_16.DrawImage(PicSt4_Szak6_Robo0_7.Image, ch_Teki1_1_Px(i) - 30 - 45 - ch_Teki1_1_Rt1_2(i) - ch_Teki1_1_Rt1_3(i), ch_Teki1_1_Py(i) - 25 - 33 - 32 - 128, 90, 220)
                            Gh_16.Dispose()
                            matrix_16.Dispose()

                            Dim Gh_18 As Graphics
                            Dim matrix_18 As New System.Drawing.Drawing2D.Matrix
                            ' The right column uses the same +1.5 * Rt1_10 angle as the left one,
                            ' so the two turn in the same direction.
                            matrix_18.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 30 + 45 + ch_Teki1_1_Rt1_2(i) + ch_Teki1_1_Rt1_3(i) + 45, ch_Teki1_1_Py(i) - 25 - 33 - 32 - 128 + 166))
                            Gh_18 = Graphics.FromImage(CanvasWork)
                            Gh_18.Transform = matrix_18
                            Gh_18.DrawImage(PicSt4_Szak6_Robo0_7_Bkf00.Image, CInt(ch_Teki1_1_Px(i) - 30 + 45 + ch_Teki1_1_Rt1_2(i) + ch_Teki1_1_Rt1_3(i) + 19 + 26 - 2.6 * ch_Teki1_1_BkfCnt1_1(i)), ch_Teki1_1_Py(i) - 25 - 33 - 32 - 128 + 93 - 20 * ch_Teki1_1_BkfCnt1_1(i), CInt(5.2 * ch_Teki1_1_BkfCnt1_1(i)), 20 * ch_Teki1_1_BkfCnt1_1(i))
                            Gh_18.DrawImage(PicSt4_Szak6_Robo0_7.Image, ch_Teki1_1_Px(i) - 30 + 45 + ch_Teki1_1_Rt1_2(i) + ch_Teki1_1_Rt1_3(i), ch_Teki1_1_Py(i) - 25 - 33 - 32 - 128, 90, 220)
                            Gh_18.Dispose()
                            matrix_18.Dispose()


                        End If

                        '' No.36-39
                        If i >= 36 And i <= 39 Then
                            ' Slots 36 to 39 stack the most layers. Rt1_3 and Rt1_4 carry large
                            ' factors here, up to 6.2 and 5.4, so small changes move the outer
                            ' parts far more than in earlier ranges: Rt1_3 = 10 alone pushes each
                            ' Robo0_11 piece 62 pixels outward.
                            Teki1_1_Kaihei2_8(i)
                            Teki1_1_Kaihei9_10(i)
                            Dim Gh_2_1 As Graphics
                            Dim matrix2_1 As New System.Drawing.Drawing2D.Matrix
                            ' The top pieces Robo0_2 and Robo0_3 (76x110) spread 1.3 per unit of
                            ' Rt1_2. As in slots 32 to 35, they pivot at their inner top corners
                            ' and both turn by -Rt1_10.
                            matrix2_1.RotateAt(0 - ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 23 - 38 - 1.3 * ch_Teki1_1_Rt1_2(i) + 76, ch_Teki1_1_Py(i) - 25 + 33 + 45 - 50 + 5 * ch_Teki1_1_Rt1_3(i)))
                            Gh_2_1 = Graphics.FromImage(CanvasWork)
                            Gh_2_1.Transform = matrix2_1
                            Gh_2_1.DrawImage(PicSt4_Szak7_Robo0_2.Image, CInt(ch_Teki1_1_Px(i) - 23 - 38 - 1.3 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 25 + 33 + 45 - 50 + 5 * ch_Teki1_1_Rt1_3(i), 76, 110)
                            Gh_2_1.Dispose()
                            matrix2_1.Dispose()

                            Dim Gh_2_2 As Graphics
                            Dim matrix2_2 As New System.Drawing.Drawing2D.Matrix
                            matrix2_2.RotateAt(0 - ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 23 + 38 + 1.3 * ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 25 + 33 + 45 - 50 + 5 * ch_Teki1_1_Rt1_3(i)))
                            Gh_2_2 = Graphics.FromImage(CanvasWork)
                            Gh_2_2.Transform = matrix2_2
                            Gh_2_2.DrawImage(PicSt4_Szak7_Robo0_3.Image, CInt(ch_Teki1_1_Px(i) - 23 + 38 + 1.3 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 25 + 33 + 45 - 50 + 5 * ch_Teki1_1_Rt1_3(i), 76, 110)
                            Gh_2_2.Dispose()
                            matrix2_2.Dispose()

                            Dim Gh_3, Gh_4 As Graphics
                            Gh_3 = Graphics.FromImage(CanvasWork)
                            ' The Robo0_1 pair spreads 0.4 per unit of Rt1_2 and drops 3 per unit
                            ' of Rt1_3. It is drawn before the central body, which covers it where
                            ' they overlap.
                            Gh_3.DrawImage(PicSt4_Szak7_Robo0_1.Image, CInt(ch_Teki1_1_Px(i) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 25 + 33 - 30 + 3 * ch_Teki1_1_Rt1_3(i), 60, 70)
                            Gh_3.Dispose()
                            Gh_4 = Graphics.FromImage(CanvasWork)
                            Gh_4.DrawImage(PicSt4_Szak7_Robo0_1.Image, CInt(ch_Teki1_1_Px(i) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 25 + 33 - 30 + 3 * ch_Teki1_1_Rt1_3(i), 60, 70)
                            Gh_4.Dispose()

                            Dim Gh_4_1 As Graphics
                            Gh_4_1 = Graphics.FromImage(CanvasWork)
                            ' The central PicSzak7 (74x68) is drawn unrotated at Px - 22, Py - 19.
                            ' In this range the body itself does not turn; only the attached parts
                            ' do.
                            Gh_4_1.DrawImage(PicSzak7.Image, ch_Teki1_1_Px(i) - 22, ch_Teki1_1_Py(i) - 19, 74, 68)
                            Gh_4_1.Dispose()

                            Dim Gh_4_2 As Graphics
                            Gh_4_2 = Graphics.FromImage(CanvasWork)
                            ' Robo0_12 appears four times: an unrotated pair with its top at Py -
                            ' 17 and a rotated pair 52 lower, at Py + 35. All four use x values
                            ' that spread by Rt1_2 plus 5.2 * Rt1_3 from Px - 5 and Px + 15.
                            Gh_4_2.DrawImage(PicSt4_Szak7_Robo0_12.Image, CInt(ch_Teki1_1_Px(i) + 5 - 10 - ch_Teki1_1_Rt1_2(i) - 5.2 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 19 - 38 + 40, 20, 78)
                            Gh_4_2.Dispose()

                            Gh_4_2 = Graphics.FromImage(CanvasWork)
                            Gh_4_2.DrawImage(PicSt4_Szak7_Robo0_12.Image, CInt(ch_Teki1_1_Px(i) + 5 + 10 + ch_Teki1_1_Rt1_2(i) + 5.2 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 19 - 38 + 40, 20, 78)
                            Gh_4_2.Dispose()

                            Dim Gh5_2_1 As Graphics
                            Dim matrix5_2_1 As New System.Drawing.Drawing2D.Matrix
                            ' The rotated Robo0_12 copies pivot at their top centre, x + 10 of a
                            ' 20-wide image, and both turn +1.5 * Rt1_10.
                            matrix5_2_1.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) + 5 - 10 - ch_Teki1_1_Rt1_2(i) - 5.2 * ch_Teki1_1_Rt1_3(i) + 10, ch_Teki1_1_Py(i) - 19 - 38 + 40 + 52))
                            Gh5_2_1 = Graphics.FromImage(CanvasWork)
                            Gh5_2_1.Transform = matrix5_2_1
                            Gh5_2_1.DrawImage(PicSt4_Szak7_Robo0_12.Image, CInt(ch_Teki1_1_Px(i) + 5 - 10 - ch_Teki1_1_Rt1_2(i) - 5.2 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 19 - 38 + 40 + 52, 20, 78)
                            Gh5_2_1.Dispose()
                            matrix5_2_1.Dispose()


                            Dim Gh5_2_2 As Graphics
                            Dim matrix5_2_2 As New System.Drawing.Drawing2D.Matrix
                            matrix5_2_2.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) + 5 + 10 + ch_Teki1_1_Rt1_2(i) + 5.2 * ch_Teki1_1_Rt1_3(i) + 10, ch_Teki1_1_Py(i) - 19 - 38 + 40 + 52))
                            Gh5_2_2 = Graphics.FromImage(CanvasWork)
                            Gh5_2_2.Transform = matrix5_2_2
                            Gh5_2_2.DrawImage(PicSt4_Szak7_Robo0_12.Image, CInt(ch_Teki1_1_Px(i) + 5 + 10 + ch_Teki1_1_Rt1_2(i) + 5.2 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 19 - 38 + 40 + 52, 20, 78)
                            Gh5_2_2.Dispose()
                            matrix5_2_2.Dispose()


                            Dim Gh_5 As Graphics
                            Gh_5 = Graphics.FromImage(CanvasWork)
                            ' Two more unrotated PicSzak7 copies sit 38 above the body, at Px - 59
                            ' and Px + 15, and move out one pixel per unit of Rt1_2.
                            Gh_5.DrawImage(PicSzak7.Image, ch_Teki1_1_Px(i) - 22 - 37 - ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 19 - 38, 74, 68)
                            Gh_5.Dispose()
                            Gh_5 = Graphics.FromImage(CanvasWork)
                            Gh_5.DrawImage(PicSzak7.Image, ch_Teki1_1_Px(i) - 22 + 37 + ch_Teki1_1_Rt1_2(i), ch_Teki1_1_Py(i) - 19 - 38, 74, 68)
                            Gh_5.Dispose()

                            Dim Gh5_1 As Graphics
                            Dim matrix5_1 As New System.Drawing.Drawing2D.Matrix
                            ' Robo0_4, its strip and Robo0_5 share one transform: +1.2 * Rt1_10
                            ' about (Px + 15, Py - 37), the centre of the 70x80 Robo0_4 box. The
                            ' strip is 28 wide at Px + 1, with its bottom fixed at Py - 66 and 8
                            ' pixels of height per unit of BkfCnt1_1. Robo0_5 (62x74) is also
                            ' centred on Px + 15 and is drawn last, over the upper part of
                            ' Robo0_4.
                            matrix5_1.RotateAt(1.2 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 20 + 35, ch_Teki1_1_Py(i) - 19 - 58 + 40))
                            Gh5_1 = Graphics.FromImage(CanvasWork)
                            Gh5_1.Transform = matrix5_1
                            Gh5_1.DrawImage(PicSt4_Szak7_Robo0_4_Bkf00.Image, ch_Teki1_1_Px(i) + 1, ch_Teki1_1_Py(i) - 19 - 58 + 11 - 8 * ch_Teki1_1_BkfCnt1_1(i), 28, 8 * ch_Teki1_1_BkfCnt1_1(i))
                            Gh5_1.DrawImage(PicSt4_Szak7_Robo0_4.Image, ch_Teki1_1_Px(i) - 20, ch_Teki1_1_Py(i) - 19 - 58, 70, 80)
                            Gh5_1.DrawImage(PicSt4_Szak7_Robo0_5.Image, ch_Teki1_1_Px(i) - 16, ch_Teki1_1_Py(i) - 19 - 58 - 31, 62, 74)
                            Gh5_1.Dispose()
                            matrix5_1.Dispose()

                            Dim Gh_5_1 As Graphics
                            Dim matrix7_1 As New System.Drawing.Drawing2D.Matrix
                            ' The Robo0_11 pieces (100x250) turn -1.5 * Rt1_10 about their top
                            ' centre, since the pivot y equals the image top. They are drawn
                            ' before Robo0_10, which uses 5.4 * Rt1_4 instead of 4.2, so the two
                            ' layers slide against each other as Rt1_4 grows.
                            matrix7_1.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 35 - 50 - ch_Teki1_1_Rt1_2(i) - 6.2 * ch_Teki1_1_Rt1_3(i) - 4.2 * ch_Teki1_1_Rt1_4(i) + 50, ch_Teki1_1_Py(i) - 19 - 38 - 54 - 1 + 43 + 60))
                            Gh_5_1 = Graphics.FromImage(CanvasWork)
                            Gh_5_1.Transform = matrix7_1
                            Gh_5_1.DrawImage(PicSt4_Szak7_Robo0_11.Image, CInt(ch_Teki1_1_Px(i) - 35 - 50 - ch_Teki1_1_Rt1_2(i) - 6.2 * ch_Teki1_1_Rt1_3(i) - 4.2 * ch_Teki1_1_Rt1_4(i)), ch_Teki1_1_Py(i) - 19 - 38 - 54 - 1 + 43 + 60, 100, 250)
                            Gh_5_1.Dispose()
                            matrix7_1.Dispose()

                            Dim Gh_6_1 As Graphics
                            Dim matrix6_1 As New System.Drawing.Drawing2D.Matrix
                            matrix6_1.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 35 + 50 + ch_Teki1_1_Rt1_2(i) + 6.2 * ch_Teki1_1_Rt1_3(i) + 4.2 * ch_Teki1_1_Rt1_4(i) + 50, ch_Teki1_1_Py(i) - 19 - 38 - 54 - 1 + 43 + 60))
                            Gh_6_1 = Graphics.FromImage(CanvasWork)
                            Gh_6_1.Transform = matrix6_1
                            Gh_6_1.DrawImage(PicSt4_Szak7_Robo0_11.Image, CInt(ch_Teki1_1_Px(i) - 35 + 50 + ch_Teki1_1_Rt1_2(i) + 6.2 * ch_Teki1_1_Rt1_3(i) + 4.2 * ch_Teki1_1_Rt1_4(i)), ch_Teki1_1_Py(i) - 19 - 38 - 54 - 1 + 43 + 60, 100, 250)
                            Gh_6_1.Dispose()
                            matrix6_1.Dispose()

                            Dim Gh_6_2_1 As Graphics
                            Gh_6_2_1 = Graphics.FromImage(CanvasWork)
                            Gh_6_2_1.DrawImage(PicSt4_Szak7_Robo0_10.Image, CInt(ch_Teki1_1_Px(i) - 22 - 37 - ch_Teki1_1_Rt1_2(i) - 6.2 * ch_Teki1_1_Rt1_3(i) - 5.4 * ch_Teki1_1_Rt1_4(i)), ch_Teki1_1_Py(i) - 19 - 38 - 54 - 1 + 43, 74, 150)
                            Gh_6_2_1.Dispose()

                            Dim Gh_6_2_2 As Graphics
                            Gh_6_2_2 = Graphics.FromImage(CanvasWork)
                            Gh_6_2_2.DrawImage(PicSt4_Szak7_Robo0_10.Image, CInt(ch_Teki1_1_Px(i) - 22 + 37 + ch_Teki1_1_Rt1_2(i) + 6.2 * ch_Teki1_1_Rt1_3(i) + 5.4 * ch_Teki1_1_Rt1_4(i)), ch_Teki1_1_Py(i) - 19 - 38 - 54 - 1 + 43, 74, 150)
                            Gh_6_2_2.Dispose()

                            Dim Gh_7_1 As Graphics
                            Dim matrix7_1_1 As New System.Drawing.Drawing2D.Matrix
                            ' Robo0_8 and Robo0_9 (150x74), with their top at Py - 112, turn +0.9
                            ' * Rt1_10. The left one pivots on its right edge and the right one on
                            ' its left edge, 37 below the top, which is mid-height.
                            matrix7_1_1.RotateAt(0.9 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 60 - 75 - ch_Teki1_1_Rt1_2(i) - 6.2 * ch_Teki1_1_Rt1_3(i) - 4.2 * ch_Teki1_1_Rt1_4(i) + 150, ch_Teki1_1_Py(i) - 19 - 38 - 54 - 1 + 37))
                            Gh_7_1 = Graphics.FromImage(CanvasWork)
                            Gh_7_1.Transform = matrix7_1_1
                            Gh_7_1.DrawImage(PicSt4_Szak7_Robo0_8.Image, CInt(ch_Teki1_1_Px(i) - 60 - 75 - ch_Teki1_1_Rt1_2(i) - 6.2 * ch_Teki1_1_Rt1_3(i) - 4.2 * ch_Teki1_1_Rt1_4(i)), ch_Teki1_1_Py(i) - 19 - 38 - 54 - 1, 150, 74)
                            Gh_7_1.Dispose()
                            matrix7_1_1.Dispose()

                            Dim Gh_7_1_1 As Graphics
                            Dim matrix7_2_1 As New System.Drawing.Drawing2D.Matrix
                            matrix7_2_1.RotateAt(0.9 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 60 + 75 + ch_Teki1_1_Rt1_2(i) + 6.2 * ch_Teki1_1_Rt1_3(i) + 4.2 * ch_Teki1_1_Rt1_4(i), ch_Teki1_1_Py(i) - 19 - 38 - 54 - 1 + 37))
                            Gh_7_1_1 = Graphics.FromImage(CanvasWork)
                            Gh_7_1_1.Transform = matrix7_2_1
                            Gh_7_1_1.DrawImage(PicSt4_Szak7_Robo0_9.Image, CInt(ch_Teki1_1_Px(i) - 60 + 75 + ch_Teki1_1_Rt1_2(i) + 6.2 * ch_Teki1_1_Rt1_3(i) + 4.2 * ch_Teki1_1_Rt1_4(i)), ch_Teki1_1_Py(i) - 19 - 38 - 54 - 1, 150, 74)
                            Gh_7_1_1.Dispose()
                            matrix7_2_1.Dispose()

                            Dim Gh_7_1_2 As Graphics
                            Gh_7_1_2 = Graphics.FromImage(CanvasWork)
                            ' The unrotated Robo0_6 pair uses Rt1_2 and 6.2 * Rt1_3 but not Rt1_4.
                            ' It stays still while Rt1_4 moves the pieces drawn just before it.
                            Gh_7_1_2.DrawImage(PicSt4_Szak7_Robo0_6.Image, CInt(ch_Teki1_1_Px(i) - 22 - 37 - ch_Teki1_1_Rt1_2(i) - 6.2 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 19 - 38 - 54, 74, 150)
                            Gh_7_1_2.Dispose()
                            Gh_7_1_2 = Graphics.FromImage(CanvasWork)
                            Gh_7_1_2.DrawImage(PicSt4_Szak7_Robo0_6.Image, CInt(ch_Teki1_1_Px(i) - 22 + 37 + ch_Teki1_1_Rt1_2(i) + 6.2 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 19 - 38 - 54, 74, 150)
                            Gh_7_1_2.Dispose()

                            Dim Gh_7_1_3, Gh_7_1_4 As Graphics
                            Dim matrix7_1_3 As New System.Drawing.Drawing2D.Matrix
                            ' A second, rotated Robo0_6 pair sits 112 higher, spreads only 1.3 per
                            ' unit of Rt1_3, and turns +0.8 * Rt1_10 about its box centre (x + 37,
                            ' top + 75). Its 12-wide strip sits at x + 58 on the left and x + 4 on
                            ' the right, 27 pixels either side of the centre, so the two strips
                            ' mirror each other. Each strip's bottom is fixed 26 below the top.
                            matrix7_1_3.RotateAt(0.8 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 22 - 37 - ch_Teki1_1_Rt1_2(i) - 1.3 * ch_Teki1_1_Rt1_3(i) + 37, ch_Teki1_1_Py(i) - 19 - 38 - 112 + 75))
                            Gh_7_1_3 = Graphics.FromImage(CanvasWork)
                            Gh_7_1_3.Transform = matrix7_1_3
                            Gh_7_1_3.DrawImage(PicSt4_Szak7_Robo0_6_Bkf00.Image, CInt(ch_Teki1_1_Px(i) - 22 - 37 - ch_Teki1_1_Rt1_2(i) - 1.3 * ch_Teki1_1_Rt1_3(i) + 31 + 27), ch_Teki1_1_Py(i) - 19 - 38 - 112 + 26 - 9 * ch_Teki1_1_BkfCnt1_1(i), 12, 9 * ch_Teki1_1_BkfCnt1_1(i))
                            Gh_7_1_3.DrawImage(PicSt4_Szak7_Robo0_6.Image, CInt(ch_Teki1_1_Px(i) - 22 - 37 - ch_Teki1_1_Rt1_2(i) - 1.3 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 19 - 38 - 112, 74, 150)
                            Gh_7_1_3.Dispose()
                            matrix7_1_3.Dispose()

                            Dim matrix7_2_3 As New System.Drawing.Drawing2D.Matrix
                            matrix7_2_3.RotateAt(0.8 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 22 + 37 + ch_Teki1_1_Rt1_2(i) + 1.3 * ch_Teki1_1_Rt1_3(i) + 37, ch_Teki1_1_Py(i) - 19 - 38 - 112 + 75))
                            Gh_7_1_4 = Graphics.FromImage(CanvasWork)
                            Gh_7_1_4.Transform = matrix7_2_3
                            Gh_7_1_4.DrawImage(PicSt4_Szak7_Robo0_6_Bkf00.Image, CInt(ch_Teki1_1_Px(i) - 22 + 37 + ch_Teki1_1_Rt1_2(i) + 1.3 * ch_Teki1_1_Rt1_3(i) + 31 - 27), ch_Teki1_1_Py(i) - 19 - 38 - 112 + 26 - 9 * ch_Teki1_1_BkfCnt1_1(i), 12, 9 * ch_Teki1_1_BkfCnt1_1(i))
                            Gh_7_1_4.DrawImage(PicSt4_Szak7_Robo0_6.Image, CInt(ch_Teki1_1_Px(i) - 22 + 37 + ch_Teki1_1_Rt1_2(i) + 1.3 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 19 - 38 - 112, 74, 150)
                            Gh_7_1_4.Dispose()
                            matrix7_2_3.Dispose()

                            Dim Gh_7_1_5_1, Gh_7_1_5_2 As Graphics
                            Dim matrix7_1_5 As New System.Drawing.Drawing2D.Matrix
                            ' The topmost Robo0_7 pieces (140x250) pivot at their box centre, 70
                            ' across and 125 down, and both turn +1.5 * Rt1_10. Their Hou0_6_Bkf00
                            ' strip grows 7.6 wide and 19 high per unit of BkfCnt1_1. It stays
                            ' centred on that x, with its bottom fixed 47 below the top.
                            matrix7_1_5.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 55 - 70 - ch_Teki1_1_Rt1_2(i) - 1.3 * ch_Teki1_1_Rt1_3(i) - 2.5 * ch_Teki1_1_Rt1_4(i) + 70, ch_Teki1_1_Py(i) - 19 - 38 - 112 - 130 + 125))

                            Gh_7_1_5_1 = Graphics.FromImage(CanvasWork)
                            Gh_7_1_5_1.Transform = matrix7_1_5
                            Gh_7_1_5_1.DrawImage(PicSt4_Szak7_Hou0_6_Bkf00.Image, CInt(ch_Teki1_1_Px(i) - 55 - 70 - ch_Teki1_1_Rt1_2(i) - 1.3 * ch_Teki1_1_Rt1_3(i) - 2.5 * ch_Teki1_1_Rt1_4(i) + 32 + 38 - 3.8 * ch_Teki1_1_BkfCnt1_1(i)), ch_Teki1_1_Py(i) - 19 - 38 - 112 - 130 + 47 - 19 * ch_Teki1_1_BkfCnt1_1(i), CInt(7.6 * ch_Teki1_1_BkfCnt1_1(i)), 19 * ch_Teki1_1_BkfCnt1_1(i))
                            Gh_7_1_5_1.DrawImage(PicSt4_Szak7_Robo0_7.Image, CInt(ch_Teki1_1_Px(i) - 55 - 70 - ch_Teki1_1_Rt1_2(i) - 1.3 * ch_Teki1_1_Rt1_3(i) - 2.5 * ch_Teki1_1_Rt1_4(i)), ch_Teki1_1_Py(i) - 19 - 38 - 112 - 130, 140, 250)
                            Gh_7_1_5_1.Dispose()
                            matrix7_1_5.Dispose()

                            Dim matrix7_2_5_2 As New System.Drawing.Drawing2D.Matrix
                            matrix7_2_5_2.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i), New Point(ch_Teki1_1_Px(i) - 55 + 70 + ch_Teki1_1_Rt1_2(i) + 1.3 * ch_Teki1_1_Rt1_3(i) + 2.5 * ch_Teki1_1_Rt1_4(i) + 70, ch_Teki1_1_Py(i) - 19 - 38 - 112 - 130 + 125))
                            Gh_7_1_5_2 = Graphics.FromImage(CanvasWork)
                            Gh_7_1_5_2.Transform = matrix7_2_5_2
                            Gh_7_1_5_2.DrawImage(PicSt4_Szak7_Hou0_6_Bkf00.Image, CInt(ch_Teki1_1_Px(i) - 55 + 70 + ch_Teki1_1_Rt1_2(i) + 1.3 * ch_Teki1_1_Rt1_3(i) + 2.5 * ch_Teki1_1_Rt1_4(i) + 32 + 38 - 3.8 * ch_Teki1_1_BkfCnt1_1(i)), ch_Teki1_1_Py(i) - 19 - 38 - 112 - 130 + 47 - 19 * ch_Teki1_1_BkfCnt1_1(i), CInt(7.6 * ch_Teki1_1_BkfCnt1_1(i)), 19 * ch_Teki1_1_BkfCnt1_1(i))
                            Gh_7_1_5_2.DrawImage(PicSt4_Szak7_Robo0_7.Image, CInt(ch_Teki1_1_Px(i) - 55 + 70 + ch_Teki1_1_Rt1_2(i) + 1.3 * ch_Teki1_1_Rt1_3(i) + 2.5 * ch_Teki1_1_Rt1_4(i)), ch_Teki1_1_Py(i) - 19 - 38 - 112 - 130, 140, 250)
                            Gh_7_1_5_2.Dispose()
                            matrix7_2_5_2.Dispose()

                        End If
                        ' Slot 56 is drawn entirely by DisplayTeki_56_St4, which receives the
                        ' canvas and the index. Like every branch above, this runs only while the
                        ' slot is active and BonBon is 0, and no Kaihei helper is called for it
                        ' here.
                        If i = 56 Then
                            DisplayTeki_56_St4(CanvasWork, i)
                        End If
                    End If

                    '' 爆弾の描きこみ
                    ''------------------------------------
                    If ch_Teki1_1_BonBon(i) > 0 Then
                        ' This check sits outside the BonBon = 0 block, so with BonBon unchanged
                        ' in between, a slot takes one path or the other in a call. Every active
                        ' slot with BonBon above 0, whatever its index, goes to
                        ' Ptn_ch_Teki1_1_BonBon_Cnt. An active slot with a negative BonBon is
                        ' drawn by neither path.
                        Ptn_ch_Teki1_1_BonBon_Cnt(i)
                    End If
                End If
            Next

        End If

    End Sub

End Class
