' Draws the active entries of one enemy group onto a work bitmap for the current stage value
' m_Back_No. That value decides which rows of the shared two-dimensional arrays are drawn and
' which picture-box image each row uses. Each entry is addressed by a row index (ArrCount1) and a
' slot index (ArrCount2) running from 0 through ch_Teki1_1_V36_Val0_0_0_MAX, and it is drawn only
' when its active flag equals 1. Its x and y arrays give its centre on the canvas, and its dr
' array gives a heading in radians that becomes a rotation about that centre. The arrays must be
' filled before the call; this method only reads them and paints.
Option Strict On
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Form1.vbで確保している変数"

    'キャラ関連
#Region "キャラクター関連の宣言"

#End Region

#End Region

    'キャラ関連
#Region "キャラ描画"

    ''' <summary>
    ''' Paints onto CanvasWork in place and returns nothing; the caller keeps ownership of the
    ''' bitmap, which is not disposed here. A m_Back_No outside 1 to 5 matches none of the blocks,
    ''' so nothing is drawn. Graphics.FromImage throws for a bitmap with an indexed pixel format, so
    ''' the canvas must be a non-indexed bitmap.
    ''' </summary>
    Private Sub DrawTeki1_1_V36_Val0_0_0(ByVal CanvasWork As Bitmap)

        ' Stage 1 draws rows 28 to 33, then 43 to 47, then row 56; any other row is skipped by
        ' this method even if active. Later loops paint over earlier ones wherever sprites overlap
        ' on the canvas.
        If m_Back_No = 1 Then

            ' Rows form the outer loop and slots the inner one, so every slot of a row is drawn
            ' before the next row starts. The second array dimension must hold at least MAX + 1
            ' entries, or the indexing throws.
            For ArrCount1 As Integer = 28 To 33
                For ArrCount2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_0_MAX

                    ' Only the value 1 counts as active; any other flag value leaves the entry
                    ' undrawn.
                    If ch_Teki1_1_V36_Val0_0_0_active(ArrCount1, ArrCount2) = 1 Then

                        'matrixオブジェクトの作成
                        Dim mtx As New System.Drawing.Drawing2D.Matrix()
                        '原点の移動とオブジェクトの回転
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(ArrCount1, ArrCount2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2)), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2))))

                        ' The matrix built above turns dr from radians into degrees, subtracts 90
                        ' and rounds with CInt, then pivots at the rounded centre. For example, dr
                        ' = π/2 gives 90 − 90 = 0 degrees (no turn), and dr = π gives a 90 degree
                        ' turn. CInt throws OverflowException if x or y falls outside the Int32
                        ' range. A fresh Graphics is opened for every active entry, because each
                        ' entry needs its own transform.
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        '座標変換を行うMatrixを指定
                        g.Transform = mtx
                        'イメージを描く
                        If ArrCount1 >= 28 And ArrCount1 <= 33 Then g.DrawImage(Me.PicSzak2_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2) - 8), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2) - 22)), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), System.Drawing.GraphicsUnit.Pixel)
                        ' The draw just above targets a 16×44 rectangle whose top-left is (x − 8,
                        ' y − 22), so the sprite is centred on (x, y), which is also the rotation
                        ' pivot. Source and destination have the same size, so the top-left 16×44
                        ' pixels of the image are copied unscaled. A control whose Image is
                        ' Nothing makes DrawImage throw ArgumentNullException. Disposing the
                        ' Graphics and the Matrix after every draw releases their GDI+ handles
                        ' instead of leaving them for finalization.
                        g.Dispose()
                        mtx.Dispose()

                    End If

                Next
            Next

            ' Rows 43 to 47 use a narrower 14×38 sprite, placed at (x − 7, y − 19) so that it
            ' stays centred on the entry.
            For ArrCount1 As Integer = 43 To 47
                For ArrCount2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_0_MAX

                    If ch_Teki1_1_V36_Val0_0_0_active(ArrCount1, ArrCount2) = 1 Then

                        'matrixオブジェクトの作成
                        Dim mtx As New System.Drawing.Drawing2D.Matrix()
                        '原点の移動とオブジェクトの回転
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(ArrCount1, ArrCount2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2)), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2))))

                        ' The row test before the draw matches this loop's bounds, so every active
                        ' row here is drawn with the same image, as in the 28-to-33 loop.
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        '座標変換を行うMatrixを指定
                        g.Transform = mtx
                        'イメージを描く
                        If ArrCount1 >= 43 And ArrCount1 <= 47 Then g.DrawImage(Me.PicSt1_Bzak1_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2) - 7), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2) - 19)), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()

                    End If

                Next
            Next
            ' Row 56 is a single row drawn last in stage 1, so it lies over every other row. Each
            ' stage value draws row 56 with its own PicBoss image and size; here the size is
            ' 20×54, placed at (x − 10, y − 27).
            For ArrCount1 As Integer = 56 To 56
                For ArrCount2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_0_MAX

                    If ch_Teki1_1_V36_Val0_0_0_active(ArrCount1, ArrCount2) = 1 Then

                        'matrixオブジェクトの作成
                        Dim mtx As New System.Drawing.Drawing2D.Matrix()
                        '原点の移動とオブジェクトの回転
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(ArrCount1, ArrCount2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2)), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        '座標変換を行うMatrixを指定
                        g.Transform = mtx
                        'イメージを描く
                        g.DrawImage(Me.PicBoss01_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2) - 10), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2) - 27)), New Size(20, 54)), New Rectangle(New Point(0, 0), New Size(20, 54)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()

                    End If

                Next
            Next

        End If

        ' Stage 2 draws rows 0–3, 16–19, 28–33, 40–42 and 56, in that order, each range with a
        ' single image and no per-row tests.
        If m_Back_No = 2 Then

            ' Rows 0 to 3 use a 16×38 sprite placed at (x − 8, y − 19).
            For ArrCount1 As Integer = 0 To 3
                For ArrCount2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_0_MAX

                    If ch_Teki1_1_V36_Val0_0_0_active(ArrCount1, ArrCount2) = 1 Then

                        'matrixオブジェクトの作成
                        Dim mtx As New System.Drawing.Drawing2D.Matrix()
                        '原点の移動とオブジェクトの回転
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(ArrCount1, ArrCount2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2)), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        '座標変換を行うMatrixを指定
                        g.Transform = mtx
                        'イメージを描く
                        g.DrawImage(Me.PicSzak3_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2) - 8), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2) - 19)), New Size(16, 38)), New Rectangle(New Point(0, 0), New Size(16, 38)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()

                    End If

                Next
            Next
            ' Rows 16 to 19 share the 16×44 size and the (x − 8, y − 22) offset of stage 1's rows
            ' 28 to 33, but use a different image.
            For ArrCount1 As Integer = 16 To 19
                For ArrCount2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_0_MAX

                    If ch_Teki1_1_V36_Val0_0_0_active(ArrCount1, ArrCount2) = 1 Then

                        'matrixオブジェクトの作成
                        Dim mtx As New System.Drawing.Drawing2D.Matrix()
                        '原点の移動とオブジェクトの回転
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(ArrCount1, ArrCount2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2)), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        '座標変換を行うMatrixを指定
                        g.Transform = mtx
                        'イメージを描く
                        g.DrawImage(Me.PicSt2_Bzak0_2_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2) - 8), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2) - 22)), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()

                    End If

                Next
            Next
            ' Stage 2 reuses rows 28 to 33 with a different image and size (14×46 at x − 7, y −
            ' 23) than stage 1. What a row shows therefore depends on m_Back_No, so rows must be
            ' read together with the stage value.
            For ArrCount1 As Integer = 28 To 33
                For ArrCount2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_0_MAX

                    If ch_Teki1_1_V36_Val0_0_0_active(ArrCount1, ArrCount2) = 1 Then

                        'matrixオブジェクトの作成
                        Dim mtx As New System.Drawing.Drawing2D.Matrix()
                        '原点の移動とオブジェクトの回転
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(ArrCount1, ArrCount2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2)), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        '座標変換を行うMatrixを指定
                        g.Transform = mtx
                        'イメージを描く
                        g.DrawImage(Me.PicSt2_Bzak1_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2) - 7), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2) - 23)), New Size(14, 46)), New Rectangle(New Point(0, 0), New Size(14, 46)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()

                    End If

                Next
            Next
            ' Rows 40 to 42 use a 20×50 sprite placed at (x − 10, y − 25).
            For ArrCount1 As Integer = 40 To 42
                For ArrCount2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_0_MAX

                    If ch_Teki1_1_V36_Val0_0_0_active(ArrCount1, ArrCount2) = 1 Then

                        'matrixオブジェクトの作成
                        Dim mtx As New System.Drawing.Drawing2D.Matrix()
                        '原点の移動とオブジェクトの回転
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(ArrCount1, ArrCount2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2)), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        '座標変換を行うMatrixを指定
                        g.Transform = mtx
                        'イメージを描く
                        g.DrawImage(Me.PicSzak3_Hou0_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2) - 10), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2) - 25)), New Size(20, 50)), New Rectangle(New Point(0, 0), New Size(20, 50)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()

                    End If

                Next
            Next

            ' Row 56 in stage 2 is drawn from PicBoss02_Val05 at 16×38, offset (x − 8, y − 19).
            For ArrCount1 As Integer = 56 To 56
                For ArrCount2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_0_MAX

                    If ch_Teki1_1_V36_Val0_0_0_active(ArrCount1, ArrCount2) = 1 Then

                        'matrixオブジェクトの作成
                        Dim mtx As New System.Drawing.Drawing2D.Matrix()
                        '原点の移動とオブジェクトの回転
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(ArrCount1, ArrCount2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2)), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        '座標変換を行うMatrixを指定
                        g.Transform = mtx
                        'イメージを描く
                        g.DrawImage(Me.PicBoss02_Val05.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2) - 8), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2) - 19)), New Size(16, 38)), New Rectangle(New Point(0, 0), New Size(16, 38)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()

                    End If

                Next
            Next

        End If

        ' Stage 3 draws rows 0 to 38 in one loop, splitting them between two images by row, and
        ' then draws rows 40–45 and row 56. Row 39 is not drawn.
        If m_Back_No = 3 Then

            For ArrCount1 As Integer = 0 To 38
                For ArrCount2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_0_MAX

                    If ch_Teki1_1_V36_Val0_0_0_active(ArrCount1, ArrCount2) = 1 Then

                        'matrixオブジェクトの作成
                        Dim mtx As New System.Drawing.Drawing2D.Matrix()
                        '原点の移動とオブジェクトの回転
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(ArrCount1, ArrCount2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2)), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2))))

                        ' In the tests below, And binds tighter than Or, so each test reads as (a
                        ' And b) Or (c And d). The two tests cover 0–9 plus 26–35 and 10–25 plus
                        ' 36–38, which between them include every row of this loop exactly once.
                        ' For row 30, the first test holds and a 14×36 sprite is drawn at (x − 7,
                        ' y − 18). For row 37, the second test holds and a 12×38 sprite is drawn
                        ' at (x − 6, y − 19).
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        '座標変換を行うMatrixを指定
                        g.Transform = mtx
                        'イメージを描く
                        If ArrCount1 >= 0 And ArrCount1 <= 9 Or ArrCount1 >= 26 And ArrCount1 <= 35 Then g.DrawImage(Me.PicSzak5_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2) - 7), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2) - 18)), New Size(14, 36)), New Rectangle(New Point(0, 0), New Size(14, 36)), System.Drawing.GraphicsUnit.Pixel)
                        If ArrCount1 >= 10 And ArrCount1 <= 25 Or ArrCount1 >= 36 And ArrCount1 <= 38 Then g.DrawImage(Me.PicSt3_Bzak0_4_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2) - 6), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2) - 19)), New Size(12, 38)), New Rectangle(New Point(0, 0), New Size(12, 38)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()

                    End If

                Next
            Next

            ' Rows 40 to 45 use a 20×48 sprite placed at (x − 10, y − 24).
            For ArrCount1 As Integer = 40 To 45
                For ArrCount2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_0_MAX

                    If ch_Teki1_1_V36_Val0_0_0_active(ArrCount1, ArrCount2) = 1 Then

                        'matrixオブジェクトの作成
                        Dim mtx As New System.Drawing.Drawing2D.Matrix()
                        '原点の移動とオブジェクトの回転
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(ArrCount1, ArrCount2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2)), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        '座標変換を行うMatrixを指定
                        g.Transform = mtx
                        'イメージを描く
                        g.DrawImage(Me.PicSt3_Tzak1_Hou0_1_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2) - 10), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2) - 24)), New Size(20, 48)), New Rectangle(New Point(0, 0), New Size(20, 48)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()

                    End If

                Next
            Next

            ' Row 56 in stage 3 is a 16×50 sprite placed at (x − 8, y − 25).
            For ArrCount1 As Integer = 56 To 56
                For ArrCount2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_0_MAX

                    If ch_Teki1_1_V36_Val0_0_0_active(ArrCount1, ArrCount2) = 1 Then

                        'matrixオブジェクトの作成
                        Dim mtx As New System.Drawing.Drawing2D.Matrix()
                        '原点の移動とオブジェクトの回転
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(ArrCount1, ArrCount2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2)), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        '座標変換を行うMatrixを指定
                        g.Transform = mtx
                        'イメージを描く
                        g.DrawImage(Me.PicBoss03_Val05.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2) - 8), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2) - 25)), New Size(16, 50)), New Rectangle(New Point(0, 0), New Size(16, 50)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()

                    End If

                Next
            Next

        End If

        ' Stage 4 draws rows 0–12, 16–31 and 56. Rows 13 to 15 and 32 to 55 are skipped by this
        ' method in this stage.
        If m_Back_No = 4 Then

            ' Rows 0 to 12 use PicSzak5_Val01 at 14×36, the same image and rectangle as stage 3's
            ' rows 0 to 9.
            For ArrCount1 As Integer = 0 To 12
                For ArrCount2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_0_MAX

                    If ch_Teki1_1_V36_Val0_0_0_active(ArrCount1, ArrCount2) = 1 Then

                        'matrixオブジェクトの作成
                        Dim mtx As New System.Drawing.Drawing2D.Matrix()
                        '原点の移動とオブジェクトの回転
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(ArrCount1, ArrCount2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2)), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        '座標変換を行うMatrixを指定
                        g.Transform = mtx
                        'イメージを描く
                        g.DrawImage(Me.PicSzak5_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2) - 7), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2) - 18)), New Size(14, 36)), New Rectangle(New Point(0, 0), New Size(14, 36)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()

                    End If

                Next
            Next

            For ArrCount1 As Integer = 16 To 31
                For ArrCount2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_0_MAX

                    If ch_Teki1_1_V36_Val0_0_0_active(ArrCount1, ArrCount2) = 1 Then

                        'matrixオブジェクトの作成
                        Dim mtx As New System.Drawing.Drawing2D.Matrix()
                        '原点の移動とオブジェクトの回転
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(ArrCount1, ArrCount2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2)), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2))))

                        ' The two tests below split rows 16–27 from 28–31, yet both branches draw
                        ' PicSzak5_Val01 with the same 14×36 rectangle, so every active row from
                        ' 16 to 31 looks the same. Giving one range a different look means editing
                        ' only its own branch.
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        '座標変換を行うMatrixを指定
                        g.Transform = mtx
                        'イメージを描く
                        If ArrCount1 >= 16 And ArrCount1 <= 27 Then g.DrawImage(Me.PicSzak5_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2) - 7), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2) - 18)), New Size(14, 36)), New Rectangle(New Point(0, 0), New Size(14, 36)), System.Drawing.GraphicsUnit.Pixel)
                        If ArrCount1 >= 28 And ArrCount1 <= 31 Then g.DrawImage(Me.PicSzak5_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2) - 7), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2) - 18)), New Size(14, 36)), New Rectangle(New Point(0, 0), New Size(14, 36)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()

                    End If

                Next
            Next

            ' Row 56 in stage 4 is an 18×48 sprite placed at (x − 9, y − 24).
            For ArrCount1 As Integer = 56 To 56
                For ArrCount2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_0_MAX

                    If ch_Teki1_1_V36_Val0_0_0_active(ArrCount1, ArrCount2) = 1 Then

                        'matrixオブジェクトの作成
                        Dim mtx As New System.Drawing.Drawing2D.Matrix()
                        '原点の移動とオブジェクトの回転
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(ArrCount1, ArrCount2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2)), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        '座標変換を行うMatrixを指定
                        g.Transform = mtx
                        'イメージを描く
                        g.DrawImage(Me.PicBoss04_Val04.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2) - 9), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2) - 24)), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()

                    End If

                Next
            Next

        End If

        ' Stage 5 draws only rows 13 to 19 and row 56.
        If m_Back_No = 5 Then

            For ArrCount1 As Integer = 13 To 19
                For ArrCount2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_0_MAX

                    If ch_Teki1_1_V36_Val0_0_0_active(ArrCount1, ArrCount2) = 1 Then

                        'matrixオブジェクトの作成
                        Dim mtx As New System.Drawing.Drawing2D.Matrix()
                        '原点の移動とオブジェクトの回転
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(ArrCount1, ArrCount2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2)), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2))))

                        ' Rows 13 to 15 get a 20×44 sprite at (x − 10, y − 22), and rows 16 to 19
                        ' get a 14×42 sprite at (x − 7, y − 21). The two tests cover the loop's
                        ' rows without overlap, so each active entry is drawn once.
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        '座標変換を行うMatrixを指定
                        g.Transform = mtx
                        'イメージを描く
                        If ArrCount1 >= 13 And ArrCount1 <= 15 Then g.DrawImage(Me.PicSt5_Szak1_Robo0_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2) - 10), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2) - 22)), New Size(20, 44)), New Rectangle(New Point(0, 0), New Size(20, 44)), System.Drawing.GraphicsUnit.Pixel)
                        If ArrCount1 >= 16 And ArrCount1 <= 19 Then g.DrawImage(Me.PicSt5_Szak1_Hou0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2) - 7), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2) - 21)), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()

                    End If

                Next
            Next

            ' Row 56 in stage 5 is a 24×56 sprite placed at (x − 12, y − 28), the widest and
            ' tallest of the row-56 sprites across the stages.
            For ArrCount1 As Integer = 56 To 56
                For ArrCount2 As Integer = 0 To ch_Teki1_1_V36_Val0_0_0_MAX

                    If ch_Teki1_1_V36_Val0_0_0_active(ArrCount1, ArrCount2) = 1 Then

                        'matrixオブジェクトの作成
                        Dim mtx As New System.Drawing.Drawing2D.Matrix()
                        '原点の移動とオブジェクトの回転
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(ArrCount1, ArrCount2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2)), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        '座標変換を行うMatrixを指定
                        g.Transform = mtx
                        'イメージを描く
                        g.DrawImage(Me.PicBoss05_Val04.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(ArrCount1, ArrCount2) - 12), CInt(ch_Teki1_1_V36_Val0_0_0_y(ArrCount1, ArrCount2) - 28)), New Size(24, 56)), New Rectangle(New Point(0, 0), New Size(24, 56)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()

                    End If

                Next
            Next

        End If

    End Sub

#End Region

#Region "コントロール変数"
#End Region

End Class
