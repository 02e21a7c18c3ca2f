' Draws a boss enemy onto a caller-supplied bitmap at the position held in the ch_Teki1_1 arrays
' for enemy index ti1_1. Each routine draws its strip sprites first and the body image last, so
' the body covers them where they overlap. Strip height is a fixed step multiplied by
' ch_Teki1_1_BkfCnt1_1(ti1_1), and each strip grows upward from a fixed bottom edge. Each routine
' opens and disposes its own Graphics objects.
Option Strict Off
Option Explicit On

Imports System.Drawing.Drawing2D

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    '˜L‚Ì”jŠQ_6_St4‚Ì•\¦—p
    Private Sub DisplayTeki_56_St4(CanvasWork As Bitmap, ti1_1 As Integer)
        ' g draws without a transform. The rotated strips below use their own Graphics objects, so
        ' their transforms never reach g.
        Dim g As Graphics = Graphics.FromImage(CanvasWork)

        'ŒöŽ®ƒwƒ‹ƒvv+”jŠsv1v‚æv+”Q
        'ŒöŽ®ƒwƒ‹ƒvv+”jŠsv2v‚æv+”Q
        'Šô‰»Œö‹È‘äSt45.bmp¨`---------------------------
        Dim GraDes_Matrix1 As New Matrix()
        ' The pivot is the bottom-centre of the left strip: x is 9 into an 18-wide strip, and y is
        ' Py-79, where the strip ends. With a count of 3, the strip runs from Py-127 to Py-79, and
        ' the rotation tilts it about its base.
        GraDes_Matrix1.RotateAt(-16, New Point(ch_Teki1_1_Px(ti1_1) + 6 - 67 + 9, ch_Teki1_1_Py(ti1_1) - 175 + 96))
        Dim GraDes_Graph1 As Graphics = Graphics.FromImage(CanvasWork)
        GraDes_Graph1.Transform = GraDes_Matrix1
        GraDes_Graph1.DrawImage(PicBoss04_Bkf00.Image, ch_Teki1_1_Px(ti1_1) + 6 - 67, ch_Teki1_1_Py(ti1_1) - 175 + 96 - 16 * ch_Teki1_1_BkfCnt1_1(ti1_1), 18, 16 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        GraDes_Graph1.Dispose()
        GraDes_Matrix1.Dispose()
        ' The same rectangle is drawn again without rotation, so both a tilted and an upright copy
        ' appear.
        g.DrawImage(PicBoss04_Bkf00.Image, ch_Teki1_1_Px(ti1_1) + 6 - 67, ch_Teki1_1_Py(ti1_1) - 175 + 96 - 16 * ch_Teki1_1_BkfCnt1_1(ti1_1), 18, 16 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        'Šô‰»Œö‹È‘äSt45.bmp.–{‘Ì¨
        'Šô‰»Œö‹È‘äSt45.bmp¨`---------------------------
        Dim GraDes_Matrix2 As New Matrix()
        ' This mirrors the left strip: it is offset +67 and rotated +16 degrees about its own
        ' bottom-centre.
        GraDes_Matrix2.RotateAt(16, New Point(ch_Teki1_1_Px(ti1_1) + 6 + 67 + 9, ch_Teki1_1_Py(ti1_1) - 175 + 96))
        Dim GraDes_Graph2 As Graphics = Graphics.FromImage(CanvasWork)
        GraDes_Graph2.Transform = GraDes_Matrix2
        GraDes_Graph2.DrawImage(PicBoss04_Bkf00.Image, ch_Teki1_1_Px(ti1_1) + 6 + 67, ch_Teki1_1_Py(ti1_1) - 175 + 96 - 16 * ch_Teki1_1_BkfCnt1_1(ti1_1), 18, 16 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        GraDes_Graph2.Dispose()
        GraDes_Matrix2.Dispose()
        g.DrawImage(PicBoss04_Bkf00.Image, ch_Teki1_1_Px(ti1_1) + 6 + 67, ch_Teki1_1_Py(ti1_1) - 175 + 96 - 16 * ch_Teki1_1_BkfCnt1_1(ti1_1), 18, 16 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        'Šô‰»Œö‹È‘äSt45.bmp.–{‘Ì¨
        '-----------------------------------------------

        'Šô‰»Œö‹È‘äSt45.bmp¨`---------------------------
        g.DrawImage(PicBoss04.Image, ch_Teki1_1_Px(ti1_1) - 215, ch_Teki1_1_Py(ti1_1) - 175, 460, 380)
        'Šô‰»Œö‹È‘äSt45.bmp.–{‘Ì¨
        '-----------------------------------------------

        g.Dispose()
    End Sub

    '˜L‚Ì”jŠQ_6_St5‚Ì•\¦—p
    Private Sub DisplayTeki_56_St5(CanvasWork As Bitmap, ti1_1 As Integer)
        ' Unlike St4, St5 draws its strips without rotation.
        Dim g As Graphics = Graphics.FromImage(CanvasWork)


        'Šô‚Qƒwƒ‹ƒvC+ŒöŽ®ƒwƒ‹ƒvC”j“ˆkƒKƒCƒXƒg3‚æ+”j“ˆPv1v‚æ+”Q
        'Šô‚Qƒwƒ‹ƒvC+ŒöŽ®ƒwƒ‹ƒvC”j“ˆkƒKƒCƒXƒg3‚æ+”j“ˆPv2v‚æ+”Q
        'Šô‰»Œö‹È‘äSt55.bmp¨`---------------------------
        g.DrawImage(PicBoss05_Bkf01.Image, ch_Teki1_1_Px(ti1_1) - 3 - 29 * 3, ch_Teki1_1_Py(ti1_1) - 165 + 35 * 2 - 16 * ch_Teki1_1_BkfCnt1_1(ti1_1), 12 * 3, 16 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        ' The side strips sit 87 pixels either side of Px-3, are 36 wide, and have their bottoms
        ' at Py-95. The centre strip uses an 11-pixel step per count instead of 16.
        g.DrawImage(PicBoss05_Bkf01.Image, ch_Teki1_1_Px(ti1_1) - 3 + 29 * 3, ch_Teki1_1_Py(ti1_1) - 165 + 35 * 2 - 16 * ch_Teki1_1_BkfCnt1_1(ti1_1), 12 * 3, 16 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        'Šô‰»Œö‹È‘äSt55.bmp.–{‘Ì¨
        'Šô‰»Œö‹È‘äSt55.bmp¨`---------------------------
        g.DrawImage(PicBoss05_Bkf00.Image, ch_Teki1_1_Px(ti1_1) - 3, ch_Teki1_1_Py(ti1_1) - 165 + 89 - 11 * ch_Teki1_1_BkfCnt1_1(ti1_1), 12 * 3, 11 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        'Šô‰»Œö‹È‘äSt55.bmp.–{‘Ì¨
        'Šô‰»Œö‹È‘äSt55.bmp¨`---------------------------
        g.DrawImage(PicBoss05.Image, ch_Teki1_1_Px(ti1_1) - 205, ch_Teki1_1_Py(ti1_1) - 165, 440, 360)
        'Šô‰»Œö‹È‘äSt55.bmp.–{‘Ì¨
        '-----------------------------------------------

        g.Dispose()
    End Sub

End Class
