' Draws rotated sprites onto an off-screen bitmap and resets a separate set of per-slot state
' arrays. The draw routine reads position, angle and active flags from shared two-dimensional
' arrays indexed by tx and slot ty. The current m_Back_No value decides which tx ranges are
' visited and which picture each range uses. Each active slot gets its own Graphics and rotation
' matrix about its own point, so one sprite's transform never carries into the next. The init
' routine clears every Val1_0_0 slot to a fixed start position with zeroed fields and the active
' flag off.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    '***************
    'ch_Teki1_1_C_V2_Val0_0_0
    '***************
    Private Sub DrawTeki1_1_C_V2_Val0_0_0(ByVal CanvasWork As System.Drawing.Bitmap)
        ' Visits only the tx ranges listed for the current m_Back_No and draws each slot whose
        ' active flag is exactly 1. Any other flag value, and any m_Back_No outside 1 to 5, draws
        ' nothing. The caller supplies and owns CanvasWork; this routine only draws onto it and
        ' never disposes it.
        Dim tx As Integer
        Dim ty As Integer
        Dim gCanvasWork As Graphics
        ' Built fresh for each sprite because RotateAt composes onto whatever the matrix already
        ' holds. Reusing one matrix would stack every earlier rotation onto later sprites.
        Dim mtrx As System.Drawing.Drawing2D.Matrix

        ' The five If blocks test separate values of m_Back_No, so at most one runs per call.
        ' Within a block the loops run in order, so a later range, such as the tx = 56 loop that
        ' ends each block, is painted over earlier ones where they overlap.
        If m_Back_No = 1 Then

            For tx = 34 To 36
                ' ty runs from 0 through ch_Teki1_1_C_V2_Val0_0_0_MAX inclusive, so the arrays'
                ' second dimension must reach that bound. Their first dimension must reach 56 for
                ' the last loop of each block.
                For ty = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX
                    If ch_Teki1_1_C_V2_Val0_0_0_active(tx, ty) = 1 Then

                        mtrx = New System.Drawing.Drawing2D.Matrix
                        ' The angle is -90 plus dr converted from radians to degrees, rounded by
                        ' CInt to a whole degree. Example: dr = π/2 gives -90 + 90 = 0, so the
                        ' image is drawn unrotated; dr = 0 gives -90, a quarter turn
                        ' counter-clockwise on screen; dr = π gives 90. The pivot is the slot's
                        ' (x, y), also rounded to whole pixels.
                        mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(tx, ty) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty))))

                        ' A new Graphics starts with an identity transform, so assigning the
                        ' matrix next gives exactly this sprite's rotation and nothing left over
                        ' from the previous sprite.
                        gCanvasWork = Graphics.FromImage(CanvasWork)
                        gCanvasWork.Transform = mtrx

                        ' The Case always equals the enclosing loop's range, so it always matches
                        ' and picks the same picture for every tx the loop visits. The same
                        ' pattern repeats in every loop below.
                        Select Case tx
                            Case 34 To 36
                                ' The destination's top-left is (x - 14, y - 19), half of the 28
                                ' by 38 size, so the image is centred on (x, y) and turns about
                                ' its own centre. The source rectangle is the same size from (0,
                                ' 0), so the picture is copied unscaled. Every other DrawImage
                                ' here uses half-size offsets for its own size in the same way.
                                gCanvasWork.DrawImage(PicSt1_Bzak0_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty) - 14), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty) - 19)), New Size(28, 38)), New Rectangle(New Point(0, 0), New Size(28, 38)), GraphicsUnit.Pixel)
                        End Select
                        ' Disposed on each pass so the Graphics and Matrix made for each active
                        ' sprite are released at once instead of piling up until finalization.
                        gCanvasWork.Dispose()
                        mtrx.Dispose()

                    End If
                Next
            Next

            ' tx values between the listed ranges, such as 37 to 42, are not drawn by this routine
            ' when m_Back_No is 1.
            For tx = 43 To 47
                For ty = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX
                    If ch_Teki1_1_C_V2_Val0_0_0_active(tx, ty) = 1 Then

                        mtrx = New System.Drawing.Drawing2D.Matrix
                        mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(tx, ty) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty))))

                        gCanvasWork = Graphics.FromImage(CanvasWork)
                        gCanvasWork.Transform = mtrx

                        Select Case tx
                            Case 43 To 47
                                ' Offsets (15, 17) centre the 30 by 34 picture on the slot's
                                ' point.
                                gCanvasWork.DrawImage(PicSt1_Bzak1_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty) - 15), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty) - 17)), New Size(30, 34)), New Rectangle(New Point(0, 0), New Size(30, 34)), GraphicsUnit.Pixel)
                        End Select
                        gCanvasWork.Dispose()
                        mtrx.Dispose()

                    End If
                Next
            Next

            ' A one-value range: the body runs for tx = 56 only, keeping the same loop shape as
            ' the wider ranges.
            For tx = 56 To 56
                For ty = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX
                    If ch_Teki1_1_C_V2_Val0_0_0_active(tx, ty) = 1 Then

                        mtrx = New System.Drawing.Drawing2D.Matrix
                        mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(tx, ty) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty))))

                        gCanvasWork = Graphics.FromImage(CanvasWork)
                        gCanvasWork.Transform = mtrx

                        Select Case tx
                            Case 56 To 56
                                ' Offsets (6, 18) centre the 12 by 36 picture. The extra
                                ' parentheses around the y term do not change its value.
                                gCanvasWork.DrawImage(PicBoss01_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty) - 6), CInt((ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty) - 18))), New Size(12, 36)), New Rectangle(New Point(0, 0), New Size(12, 36)), GraphicsUnit.Pixel)
                        End Select
                        gCanvasWork.Dispose()
                        mtrx.Dispose()

                    End If
                Next
            Next


        End If

        ' The tx ranges and pictures differ from those for 1, but the slot arrays and the
        ' per-sprite steps are the same.
        If m_Back_No = 2 Then

            ' Each tx from 0 to 3 draws the same picture.
            For tx = 0 To 3
                For ty = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX
                    If ch_Teki1_1_C_V2_Val0_0_0_active(tx, ty) = 1 Then

                        mtrx = New System.Drawing.Drawing2D.Matrix
                        mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(tx, ty) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty))))

                        gCanvasWork = Graphics.FromImage(CanvasWork)
                        gCanvasWork.Transform = mtrx
                        Select Case tx
                            Case 0 To 3
                                ' Offsets (6, 20) centre the 12 by 40 picture.
                                gCanvasWork.DrawImage(PicSzak3_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty) - 6), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty) - 20)), New Size(12, 40)), New Rectangle(New Point(0, 0), New Size(12, 40)), GraphicsUnit.Pixel)
                        End Select
                        gCanvasWork.Dispose()
                        mtrx.Dispose()

                    End If

                Next
            Next

            ' Slots 4 to 15 are skipped in this block.
            For tx = 16 To 19
                For ty = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX
                    If ch_Teki1_1_C_V2_Val0_0_0_active(tx, ty) = 1 Then

                        mtrx = New System.Drawing.Drawing2D.Matrix
                        mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(tx, ty) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty))))

                        gCanvasWork = Graphics.FromImage(CanvasWork)
                        gCanvasWork.Transform = mtrx
                        Select Case tx
                            Case 16 To 19
                                ' Offsets (7, 23) centre the 14 by 46 picture.
                                gCanvasWork.DrawImage(PicSt2_Bzak0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty) - 7), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty) - 23)), New Size(14, 46)), New Rectangle(New Point(0, 0), New Size(14, 46)), GraphicsUnit.Pixel)
                        End Select
                        gCanvasWork.Dispose()
                        mtrx.Dispose()

                    End If
                Next
            Next

            ' A six-value range sharing one picture.
            For tx = 28 To 33
                For ty = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX
                    If ch_Teki1_1_C_V2_Val0_0_0_active(tx, ty) = 1 Then

                        mtrx = New System.Drawing.Drawing2D.Matrix
                        mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(tx, ty) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty))))

                        gCanvasWork = Graphics.FromImage(CanvasWork)
                        gCanvasWork.Transform = mtrx
                        Select Case tx
                            Case 28 To 33
                                ' Offsets (8, 21) centre the 16 by 42 picture.
                                gCanvasWork.DrawImage(PicSt2_Bzak1_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty) - 8), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty) - 21)), New Size(16, 42)), New Rectangle(New Point(0, 0), New Size(16, 42)), GraphicsUnit.Pixel)
                        End Select
                        gCanvasWork.Dispose()
                        mtrx.Dispose()

                    End If
                Next
            Next

            ' tx = 56 is drawn under every m_Back_No from 1 to 5, but each value uses its own
            ' picture and size for it.
            For tx = 56 To 56
                For ty = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX
                    If ch_Teki1_1_C_V2_Val0_0_0_active(tx, ty) = 1 Then

                        mtrx = New System.Drawing.Drawing2D.Matrix
                        mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(tx, ty) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty))))

                        gCanvasWork = Graphics.FromImage(CanvasWork)
                        gCanvasWork.Transform = mtrx
                        Select Case tx
                            Case 56 To 56
                                ' Offsets (6, 21) centre the 12 by 42 picture.
                                gCanvasWork.DrawImage(PicBoss02_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty) - 6), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty) - 21)), New Size(12, 42)), New Rectangle(New Point(0, 0), New Size(12, 42)), GraphicsUnit.Pixel)
                        End Select
                        gCanvasWork.Dispose()
                        mtrx.Dispose()

                    End If
                Next
            Next

        End If

        ' The ranges here are 13 to 25, 39 alone, and 56 alone.
        If m_Back_No = 3 Then

            For tx = 13 To 25
                For ty = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX
                    If ch_Teki1_1_C_V2_Val0_0_0_active(tx, ty) = 1 Then

                        mtrx = New System.Drawing.Drawing2D.Matrix
                        mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(tx, ty) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty))))

                        gCanvasWork = Graphics.FromImage(CanvasWork)
                        gCanvasWork.Transform = mtrx

                        Select Case tx
                            Case 13 To 25
                                ' Offsets (15, 21) centre the 30 by 42 picture shared by all
                                ' thirteen tx values.
                                gCanvasWork.DrawImage(PicSt3_Bzak0_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty) - 15), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty) - 21)), New Size(30, 42)), New Rectangle(New Point(0, 0), New Size(30, 42)), GraphicsUnit.Pixel)
                        End Select
                        gCanvasWork.Dispose()
                        mtrx.Dispose()

                    End If
                Next
            Next

            ' A one-value range like the tx = 56 loops.
            For tx = 39 To 39
                For ty = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX
                    If ch_Teki1_1_C_V2_Val0_0_0_active(tx, ty) = 1 Then

                        mtrx = New System.Drawing.Drawing2D.Matrix
                        mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(tx, ty) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty))))

                        gCanvasWork = Graphics.FromImage(CanvasWork)
                        gCanvasWork.Transform = mtrx

                        Select Case tx
                            Case 39 To 39
                                ' Offsets (18, 23) centre the 36 by 46 picture.
                                gCanvasWork.DrawImage(PicSt3_Bzak1_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty) - 18), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty) - 23)), New Size(36, 46)), New Rectangle(New Point(0, 0), New Size(36, 46)), GraphicsUnit.Pixel)
                        End Select
                        gCanvasWork.Dispose()
                        mtrx.Dispose()

                    End If
                Next
            Next

            For tx = 56 To 56
                For ty = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX
                    If ch_Teki1_1_C_V2_Val0_0_0_active(tx, ty) = 1 Then

                        mtrx = New System.Drawing.Drawing2D.Matrix
                        mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(tx, ty) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty))))

                        gCanvasWork = Graphics.FromImage(CanvasWork)
                        gCanvasWork.Transform = mtrx

                        Select Case tx
                            Case 56 To 56
                                ' Offsets (8, 24) centre the 16 by 48 picture.
                                gCanvasWork.DrawImage(PicBoss03_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty) - 8), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty) - 24)), New Size(16, 48)), New Rectangle(New Point(0, 0), New Size(16, 48)), GraphicsUnit.Pixel)
                        End Select
                        gCanvasWork.Dispose()
                        mtrx.Dispose()

                    End If
                Next
            Next

        End If


        ' Only tx = 56 is drawn for this value; the active flags of every other tx are ignored.
        If m_Back_No = 4 Then


            For tx = 56 To 56
                For ty = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX
                    If ch_Teki1_1_C_V2_Val0_0_0_active(tx, ty) = 1 Then

                        mtrx = New System.Drawing.Drawing2D.Matrix
                        mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(tx, ty) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty))))

                        gCanvasWork = Graphics.FromImage(CanvasWork)
                        gCanvasWork.Transform = mtrx

                        Select Case tx
                            Case 56 To 56
                                ' Offsets (10, 22) centre the 20 by 44 picture.
                                gCanvasWork.DrawImage(PicBoss04_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty) - 10), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty) - 22)), New Size(20, 44)), New Rectangle(New Point(0, 0), New Size(20, 44)), GraphicsUnit.Pixel)
                        End Select
                        gCanvasWork.Dispose()
                        mtrx.Dispose()

                    End If
                Next
            Next

        End If


        ' The ranges here are 13 to 15 and 56 alone.
        If m_Back_No = 5 Then

            For tx = 13 To 15
                For ty = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX
                    If ch_Teki1_1_C_V2_Val0_0_0_active(tx, ty) = 1 Then

                        mtrx = New System.Drawing.Drawing2D.Matrix
                        mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(tx, ty) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty))))

                        gCanvasWork = Graphics.FromImage(CanvasWork)
                        gCanvasWork.Transform = mtrx

                        Select Case tx
                            Case 13 To 15
                                ' Offsets (16, 22) centre the 32 by 44 picture.
                                gCanvasWork.DrawImage(PicSt5_Szak1_Robo0_11_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty) - 16), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty) - 22)), New Size(32, 44)), New Rectangle(New Point(0, 0), New Size(32, 44)), GraphicsUnit.Pixel)
                        End Select
                        gCanvasWork.Dispose()
                        mtrx.Dispose()

                    End If
                Next
            Next

            For tx = 56 To 56
                For ty = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX
                    If ch_Teki1_1_C_V2_Val0_0_0_active(tx, ty) = 1 Then

                        mtrx = New System.Drawing.Drawing2D.Matrix
                        mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(tx, ty) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty))))

                        gCanvasWork = Graphics.FromImage(CanvasWork)
                        gCanvasWork.Transform = mtrx

                        Select Case tx
                            Case 56 To 56
                                ' Offsets (7, 24) centre the 14 by 48 picture.
                                gCanvasWork.DrawImage(PicBoss05_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(tx, ty) - 7), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(tx, ty) - 24)), New Size(14, 48)), New Rectangle(New Point(0, 0), New Size(14, 48)), GraphicsUnit.Pixel)
                        End Select
                        gCanvasWork.Dispose()
                        mtrx.Dispose()

                    End If
                Next
            Next

        End If

    End Sub


    ''' <summary>
    ''' Resets the Val1_0_0 slot arrays, not the Val0_0_0 arrays drawn above. tx runs from 0 to
    ''' ch_Teki1_1_MAX and ty from 0 to ch_Teki1_1_C_V2_Val1_0_0_MAX, both inclusive, so the arrays
    ''' must be sized to at least those bounds.
    ''' </summary>
    Private Sub InitTeki1_1_C_V2_Val1_0_0()
        Dim ty As Integer
        Dim tx As Integer

        ' The outer bound comes from ch_Teki1_1_MAX, not from a Val1_0_0-specific constant, so the
        ' first dimension of every Val1_0_0 array must cover it.
        For tx = 0 To ch_Teki1_1_MAX
            For ty = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX

                ' Every slot starts at the same point: x is 2550 added to B270, and y is half of
                ' (B480 minus 10). No slot keeps a position from an earlier use.
                ch_Teki1_1_C_V2_Val1_0_0_x(tx, ty) = 2550 + B270
                ch_Teki1_1_C_V2_Val1_0_0_y(tx, ty) = (B480 - 10) / 2
                ' The remaining per-slot fields are all zeroed, so each slot starts from the same
                ' state whatever it held before.
                ch_Teki1_1_C_V2_Val1_0_0_dx(tx, ty) = 0
                ch_Teki1_1_C_V2_Val1_0_0_dy(tx, ty) = 0
                ch_Teki1_1_C_V2_Val1_0_0_dr(tx, ty) = 0
                ch_Teki1_1_C_V2_Val1_0_0_drt(tx, ty) = 0
                ch_Teki1_1_C_V2_Val1_0_0_acnt(tx, ty) = 0
                ch_Teki1_1_C_V2_Val1_0_0_stf(tx, ty) = 0
                ch_Teki1_1_C_V2_Val1_0_0_bonbon(tx, ty) = 0
                ch_Teki1_1_C_V2_Val1_0_0_bonbon_cnt(tx, ty) = 0

                ' A flag of 0 marks the slot unused, so every slot ends this call both reset and
                ' inactive.
                ch_Teki1_1_C_V2_Val1_0_0_active(tx, ty) = 0
            Next
            ' Reset once per tx, outside the inner loop, because this array is indexed by tx
            ' alone.
            ch_Teki1_1_C_V2_Val1_0_0_cnt(tx) = 0
        Next

    End Sub

End Class
