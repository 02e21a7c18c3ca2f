' Draws the per-frame overlays for one play area onto a work bitmap: the selection screens, the
' stage-number banner, the start text, the life/time/shot gauges, the lives counter and the score
' lines. Every routine reads shared form state: m_GameTime picks the animation phase, m_Back_No
' picks the stage row or gates drawing, m_Jiki_No picks the player colour or image, and the *_On
' flags switch whole panels. Each routine opens its own Graphics on the bitmap it is given and
' disposes it before returning, so the caller can invoke them in any sequence within one frame. WG
' is added to every X coordinate to shift the whole overlay sideways. Display_Gage1_1_1 delegates
' its dial and bars to Display_Ptn_Gage1_1_1, and DisplayJikiSuu1_1_1 hands counts of 7 and above
' to Display_Ptn_JikiSuu1_1_1.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drives the life dial and life bar in Display_Ptn_Gage1_1_1: each unit turns the needle 3.6
    ''' degrees and removes 1.2 px from the 120 px bar, so a value of 100 gives a full turn and an
    ''' empty bar.
    ''' </summary>
    Dim ch_Jiki1_1_BonBon_Cnt As Integer
    ''' <summary>
    ''' Shown as a number after "SHOT :" and as a yellow bar 3 px per unit, which exactly covers the
    ''' 177 px red backing at 59.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Py_St As Integer

    ''' <summary>
    ''' Animates the stage-number banner in three windows of m_GameTime: grow over 461–500, hold
    ''' over 501–570, shrink over 571–610. Nothing is drawn outside 461–610 or when m_Back_No is
    ''' outside 1–5. The source strip is 240x80, taken from row 80*(m_Back_No-1) of the image, so
    ''' stage 3 reads y 160.
    ''' </summary>
    Private Sub DisplayStageNo1_1_1(ByVal CanvasWork As Bitmap)
        Dim g As Graphics = Graphics.FromImage(CanvasWork)
        If m_Back_No >= 1 And m_Back_No <= 5 Then
            If m_GameTime >= 461 And m_GameTime <= 500 Then
                ' The destination grows 6x2 px per frame about the fixed centre (WG+270, 360). At
                ' m_GameTime 481 the offset is 20, giving a 120x40 rectangle at (WG+210, 340). At
                ' 500 it reaches 234x78, just short of the full 240x80 used by the hold phase.
                g.DrawImage(PicText_StageNo_1_1.Image,
                New Rectangle(New Point(WG + 270 - 3 * (m_GameTime - 461), 360 - (m_GameTime - 461)), New Size(6 * (m_GameTime - 461), 2 * (m_GameTime - 461))),
                New Rectangle(New Point(0, 80 * (m_Back_No - 1)), New Size(240, 80)), GraphicsUnit.Pixel)
            End If
            If m_GameTime >= 501 And m_GameTime <= 570 Then
                ' Centres the full-size 240x80 banner in the B270 by B480 area. The / operator
                ' yields a Double, which is converted back to Integer when it is passed to Point.
                g.DrawImage(PicText_StageNo_1_1.Image,
                New Rectangle(New Point(WG + (B270 - 240) / 2, (B480 - 80) / 2), New Size(240, 80)),
                New Rectangle(New Point(0, 80 * (m_Back_No - 1)), New Size(240, 80)), GraphicsUnit.Pixel)
            End If
            If m_GameTime >= 571 And m_GameTime <= 610 Then
                ' This mirrors the grow phase. X and Y move in by 3 and 1 while width and height
                ' lose 6 and 2, so the banner shrinks about its centre. At m_GameTime 610 the
                ' offset is 39 and the banner is 6x2.
                g.DrawImage(PicText_StageNo_1_1.Image,
                New Rectangle(New Point(WG + (B270 - 240) / 2 + 3 * (m_GameTime - 571), (B480 - 80) / 2 + (m_GameTime - 571)), New Size(240 - 6 * (m_GameTime - 571), 80 - 2 * (m_GameTime - 571))),
                New Rectangle(New Point(0, 80 * (m_Back_No - 1)), New Size(240, 80)), GraphicsUnit.Pixel)
            End If
        End If
        g.Dispose()
    End Sub

    ''' <summary>
    ''' The start text is drawn only for stages 1–4. The image and the value 220 are handed to
    ''' Draw_Text_2dCg1_1_1.
    ''' </summary>
    Private Sub Display_GameStart1_1_1(ByVal CanvasWork As Bitmap)
        If m_Back_No >= 1 And m_Back_No <= 4 Then
            Draw_Text_2dCg1_1_1(CanvasWork, PicText_GameStart_1_1.Image, 220)
        End If
    End Sub

    ''' <summary>
    ''' Draws the player-coloured HUD. It has a ringed dial whose needle tracks
    ''' ch_Jiki1_1_BonBon_Cnt, a "JIKI LIFE" bar that shrinks with the same counter, and a "GAME
    ''' TIME" bar that grows with m_GameTime. Cl1 colours every element except the dark-orange bar
    ''' backings.
    ''' </summary>
    Private Sub Display_Ptn_Gage1_1_1(ByVal CanvasWork As Bitmap, ByVal Cl1 As Color)
        Dim g As Graphics = Graphics.FromImage(CanvasWork)
        ' X1 is a shared vertical offset, so every element of this gauge moves together when it
        ' changes.
        Dim X1 As Integer = 30
        Dim Pen1 As New Pen(Cl1, 2)
        g.DrawEllipse(Pen1, 15 + WG, 25 + X1, 110, 110)
        g.DrawEllipse(Pen1, 20 + WG, 30 + X1, 100, 100)
        Dim Pen2 As New Pen(Cl1, 10)
        g.DrawEllipse(Pen2, 30 + WG, 40 + X1, 80, 80)

        ' The needle is 50 px long and starts at 3*PI/2, which points straight up because screen Y
        ' grows downward. It then turns clockwise by 3.6 degrees per count. At a count of 25 the
        ' angle is 2*PI, so the tip lands at (120+WG, 110), pointing right.
        g.DrawLine(Pen1, 70 + WG, 80 + X1, CSng(70 + WG + 50 * Cos(3 * PI / 2 + 3.6 * ch_Jiki1_1_BonBon_Cnt * PI / 180)), CSng(80 + X1 + 50 * Sin(3 * PI / 2 + 3.6 * ch_Jiki1_1_BonBon_Cnt * PI / 180)))

        Dim F1 As New Font("Geneva", 12, FontStyle.Bold)
        Dim B1 As New SolidBrush(Cl1)
        Dim P1 As New Point(130 + WG, 50 + X1)
        g.DrawString("JIKI LIFE", F1, B1, P1)
        Dim Pen3 As New Pen(Color.DarkOrange, 16)
        g.DrawLine(Pen3, 130 + WG, 80 + X1, 130 + WG + 120, 80 + X1)
        Dim Pen4 As New Pen(Cl1, 16)
        ' The foreground bar is drawn over the 120 px orange backing and ends at 120 - 1.2*count.
        ' A count of 50 leaves 60 px, and a count of 100 leaves zero length.
        g.DrawLine(Pen4, 130 + WG, 80 + X1, CSng(130 + WG + 120 - 1.2 * ch_Jiki1_1_BonBon_Cnt), 80 + X1)

        Dim F2 As New Font("Geneva", 12, FontStyle.Bold)
        Dim B2 As New SolidBrush(Cl1)
        Dim P2 As New Point(330 + WG, 50 + X1)
        g.DrawString("GAME TIME", F2, B2, P2)
        Dim Pen5 As New Pen(Color.DarkOrange, 12)
        ' The orange backing runs from x 320+WG to 550+WG, starting 10 px left of the progress
        ' bar.
        g.DrawLine(Pen5, 320 + WG, 80 + X1, 330 + WG + 220, 80 + X1)
        Dim Pen6 As New Pen(Cl1, 4)
        ' Progress grows 0.03 px per tick of m_GameTime, so 6000 ticks fill 180 px. Nothing clamps
        ' it to the 220 px backing.
        g.DrawLine(Pen6, 330 + WG, 80 + X1, CSng(330 + WG + 0.03 * m_GameTime), 80 + X1)

        Dim F3 As New Font("Geneva", 10, FontStyle.Bold)
        Dim B3 As New SolidBrush(Cl1)
        Dim P3 As New Point(330 + WG, 90 + X1)
        g.DrawString("PROCESS", F3, B3, P3)
        ' Every pen, font and brush created above is released here, because this runs every frame.
        Pen1.Dispose() : Pen2.Dispose() : Pen3.Dispose() : Pen4.Dispose() : Pen5.Dispose() : Pen6.Dispose()
        F1.Dispose() : F2.Dispose() : F3.Dispose()
        B1.Dispose() : B2.Dispose() : B3.Dispose()

        g.Dispose()
    End Sub

    ''' <summary>
    ''' Drawn only when m_Gage_On is 1 and m_GameTime is at least 201. The dial gauge appears only
    ''' for m_Jiki_No 1 (yellow) or 2 (cyan). The shot bar and the BAKUHATU bar are drawn for any
    ''' player number.
    ''' </summary>
    Private Sub Display_Gage1_1_1(ByVal CanvasWork As Bitmap)
        Dim g As Graphics = Graphics.FromImage(CanvasWork)
        If m_Gage_On = 1 Then
            If m_GameTime >= 201 Then
                If m_Jiki_No = 1 Then
                    Display_Ptn_Gage1_1_1(CanvasWork, Color.Yellow)
                End If
                If m_Jiki_No = 2 Then
                    Display_Ptn_Gage1_1_1(CanvasWork, Color.Cyan)
                End If
                Dim F5 As New Font("Geneva", 10, FontStyle.Bold)
                Dim B5 As New SolidBrush(Color.Yellow)
                Dim P5 As New Point(20 + WG, B480 - 70)
                g.DrawString("SHOT : " + Str(ch_Jiki1_1_Shot1_1_Py_St), F5, B5, P5)
                Dim Pen7 As New Pen(Color.Red, 16)
                g.DrawLine(Pen7, 20 + WG, B480 - 40, 20 + WG + 177, B480 - 40)
                Dim Pen8 As New Pen(Color.Yellow, 16)
                g.DrawLine(Pen8, 20 + WG, B480 - 40, 20 + WG + 3 * ch_Jiki1_1_Shot1_1_Py_St, B480 - 40)

                Dim F4 As New Font("Geneva", 12, FontStyle.Bold)
                Dim B4 As New SolidBrush(Color.Yellow)
                Dim P4 As New Point(410 + WG, B480 - 70)
                Dim Pen9 As New Pen(Color.Red, 24)
                g.DrawLine(Pen9, 410 + WG, B480 - 40, 410 + WG + 200, B480 - 40)
                Dim Pen10 As New Pen(Color.Magenta, 16)
                ' The loop covers indices 0 through ch_Teki1_1_MAX inclusive. The label is redrawn
                ' at the same point on every pass. Every enemy whose count is between 0 and 20
                ' adds a magenta bar on the same line, so the longest bar is the one that shows.
                For I As Integer = 0 To ch_Teki1_1_MAX
                    g.DrawString("BAKUHATU", F4, B4, P4)
                    ' In the rising half the bar grows 18 px per count and reaches 180 px at 10,
                    ' inside the 200 px red backing.
                    If ch_Teki1_1_BonBon_Cnt(I) >= 0 And ch_Teki1_1_BonBon_Cnt(I) <= 10 Then
                        g.DrawLine(Pen10, 420 + WG, B480 - 40, 420 + WG + 18 * ch_Teki1_1_BonBon_Cnt(I), B480 - 40)
                    End If
                    ' In the falling half the bar runs from 180 px at 11 down to 18 px at 20; for
                    ' example, a count of 15 gives 180 - 72 = 108 px. Counts below 0 or above 20
                    ' draw nothing.
                    If ch_Teki1_1_BonBon_Cnt(I) >= 11 And ch_Teki1_1_BonBon_Cnt(I) <= 20 Then
                        g.DrawLine(Pen10, 420 + WG, B480 - 40, 420 + WG + 180 - 18 * (ch_Teki1_1_BonBon_Cnt(I) - 11), B480 - 40)
                    End If
                Next
                Pen7.Dispose() : Pen8.Dispose() : Pen9.Dispose() : Pen10.Dispose()
                F4.Dispose() : F5.Dispose() : B4.Dispose() : B5.Dispose()
            End If
        End If
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the lives count as text in the player's colour. It is used by DisplayJikiSuu1_1_1 for
    ''' counts of 7 and above, where drawing one icon per life would not fit. Str puts a leading
    ''' space before non-negative numbers. Player numbers other than 1 and 2 draw nothing.
    ''' </summary>
    Private Sub Display_Ptn_JikiSuu1_1_1(ByVal CanvasWork As Bitmap)
        Dim g As Graphics = Graphics.FromImage(CanvasWork)
        If m_Jiki_No = 1 Then
            Dim F1 As New Font("Geneva", 6, FontStyle.Bold)
            Dim B1 As New SolidBrush(Color.Yellow)
            Dim P1 As New Point(52 + WG, 41)
            g.DrawString("JIKI SUU : ▲ * " + Str(m_Jiki_Suu), F1, B1, P1)
            F1.Dispose() : B1.Dispose()
        End If
        If m_Jiki_No = 2 Then
            Dim F1 As New Font("Geneva", 6, FontStyle.Bold)
            Dim B1 As New SolidBrush(Color.Cyan)
            Dim P1 As New Point(52 + WG, 41)
            g.DrawString("JIKI SUU : ▲ * " + Str(m_Jiki_Suu), F1, B1, P1)
            F1.Dispose() : B1.Dispose()
        End If
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Shows remaining lives only when m_Jiki_Suu_Gage_On is 1, the stage is 1–5 and m_GameTime is
    ''' at least 201. Counts of 7–200 are shown as text. Counts of 1–6 are shown as that many 16x16
    ''' icons placed 20 px apart from x 100+WG. A count of 0 shows only the label, and counts below
    ''' 0 or above 200 show nothing.
    ''' </summary>
    Private Sub DisplayJikiSuu1_1_1(ByVal CanvasWork As Bitmap)
        Dim g As Graphics = Graphics.FromImage(CanvasWork)
        If m_Jiki_Suu_Gage_On = 1 Then
            If m_Back_No >= 1 And m_Back_No <= 5 Then
                If m_GameTime >= 201 Then
                    If m_Jiki_Suu >= 7 And m_Jiki_Suu <= 200 Then
                        Display_Ptn_JikiSuu1_1_1(CanvasWork)
                    End If
                    If m_Jiki_Suu = 6 Then
                        ' The icon tile is taken from column 16*(m_Jiki_No-1) of PicJikiSuu123, so
                        ' player 2 reads x 16.
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(100 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(120 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(140 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(160 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(180 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(200 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    End If
                    If m_Jiki_Suu = 5 Then
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(100 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(120 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(140 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(160 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(180 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    End If
                    If m_Jiki_Suu = 4 Then
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(100 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(120 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(140 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(160 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    End If
                    If m_Jiki_Suu = 3 Then
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(100 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(120 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(140 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    End If
                    If m_Jiki_Suu = 2 Then
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(100 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(120 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    End If
                    If m_Jiki_Suu = 1 Then
                        g.DrawImage(PicJikiSuu123.Image,
                        New Rectangle(New Point(100 + WG, 41), New Size(16, 16)),
                        New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    End If
                    ' The bare label goes only with the icon range 0–6. The text path for 7 and
                    ' above writes its own label together with the number.
                    If m_Jiki_No = 1 Then
                        Dim F1 As New Font("Geneva", 6, FontStyle.Bold)
                        Dim B1 As New SolidBrush(Color.Yellow)
                        Dim P1 As New Point(52 + WG, 41)
                        If m_Jiki_Suu >= 0 And m_Jiki_Suu <= 6 Then
                            g.DrawString("JIKI SUU : ", F1, B1, P1)
                        End If
                        F1.Dispose() : B1.Dispose()
                    End If
                    If m_Jiki_No = 2 Then
                        Dim F1 As New Font("Geneva", 6, FontStyle.Bold)
                        Dim B1 As New SolidBrush(Color.Cyan)
                        Dim P1 As New Point(52 + WG, 41)
                        If m_Jiki_Suu >= 0 And m_Jiki_Suu <= 6 Then
                            g.DrawString("JIKI SUU : ", F1, B1, P1)
                        End If
                        F1.Dispose() : B1.Dispose()
                    End If
                End If
            End If
        End If
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Shows the score and high score of both players when m_Score_On is 1, the stage is 1–6 and
    ''' m_GameTime is at least 201. Player 1 is yellow at x 52+WG. Player 2 is cyan 200 px further
    ''' right. Each player has the score on row 13 and the high score on row 22.
    ''' </summary>
    Private Sub DisplayScore1_1_1(ByVal CanvasWork As Bitmap)
        Dim g As Graphics = Graphics.FromImage(CanvasWork)
        If m_Score_On = 1 Then
            If m_Back_No >= 1 And m_Back_No <= 6 Then
                If m_GameTime >= 201 Then
                    Dim F1 As New Font("Geneva", 6, FontStyle.Bold)
                    Dim B1 As New SolidBrush(Color.Yellow)
                    Dim P1 As New Point(52 + WG, 13)
                    g.DrawString("1P SCORE : " + Str(m_Score_p1), F1, B1, P1)
                    Dim B2 As New SolidBrush(Color.Yellow)
                    Dim P2 As New Point(52 + WG, 22)
                    g.DrawString("1P HISCORE : " + Str(m_HiScore_p1), F1, B2, P2)
                    Dim F3 As New Font("Geneva", 6, FontStyle.Bold)
                    Dim B3 As New SolidBrush(Color.Cyan)
                    Dim P3 As New Point(52 + WG + 200, 13)
                    g.DrawString("2P SCORE : " + Str(m_Score_p2), F3, B3, P3)
                    Dim B4 As New SolidBrush(Color.Cyan)
                    Dim P4 As New Point(52 + WG + 200, 22)
                    g.DrawString("2P HISCORE : " + Str(m_HiScore_p2), F3, B4, P4)
                    F1.Dispose() : F3.Dispose()
                    B1.Dispose() : B2.Dispose() : B3.Dispose() : B4.Dispose()
                End If
            End If
        End If
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Animates the player's selection picture during m_GameTime 1–200. From 1 to 20 it grows from
    ''' the point (WG+270, 360) by 27x36 per frame, reaching 513x684 at 20. From 21 to 180 it holds
    ''' at the full B270 by B480 area. From 181 to 200 it shrinks, moving in 32 px and 18 px while
    ''' losing 64 px and 36 px per frame. Player 1 uses PicJikiSelect00 and player 2 uses
    ''' PicJikiSelect01.
    ''' </summary>
    Private Sub DisplayJikiSelect1_1_1(ByVal CanvasWork As Bitmap)
        Dim g As Graphics = Graphics.FromImage(CanvasWork)
        If m_GameTime >= 1 And m_GameTime <= 200 Then
            If m_Jiki_No = 1 Then
                If m_GameTime >= 1 And m_GameTime <= 20 Then
                    g.DrawImage(PicJikiSelect00.Image,
                    CSng(WG + 270 - 13.5 * (m_GameTime - 1)), 360 - 18 * (m_GameTime - 1), 27 * (m_GameTime - 1), 36 * (m_GameTime - 1))
                End If
                If m_GameTime >= 21 And m_GameTime <= 180 Then
                    g.DrawImage(PicJikiSelect00.Image, WG, 0, B270, B480)
                End If
                If m_GameTime >= 181 And m_GameTime <= 200 Then
                    g.DrawImage(PicJikiSelect00.Image,
                    WG + 32 * (m_GameTime - 181), 18 * (m_GameTime - 181), B270 - 64 * (m_GameTime - 181), B480 - 36 * (m_GameTime - 181))
                End If
            End If
            If m_Jiki_No = 2 Then
                If m_GameTime >= 1 And m_GameTime <= 20 Then
                    g.DrawImage(PicJikiSelect01.Image,
                    CSng(WG + 270 - 13.5 * (m_GameTime - 1)), 360 - 18 * (m_GameTime - 1), 27 * (m_GameTime - 1), 36 * (m_GameTime - 1))
                End If
                If m_GameTime >= 21 And m_GameTime <= 180 Then
                    g.DrawImage(PicJikiSelect01.Image, WG, 0, B270, B480)
                End If
                If m_GameTime >= 181 And m_GameTime <= 200 Then
                    g.DrawImage(PicJikiSelect01.Image,
                    WG + 32 * (m_GameTime - 181), 18 * (m_GameTime - 181), B270 - 64 * (m_GameTime - 181), B480 - 36 * (m_GameTime - 181))
                End If
            End If
            ' The good-luck text is drawn across the whole 1–200 window, whatever the player
            ' number.
            Draw_Text_2dCg1_1_2(CanvasWork, PicText_GoodLuck_1_1.Image, -260, 1)
        End If

        g.Dispose()
    End Sub

    ''' <summary>
    ''' Runs the same grow/hold/shrink animation as the player selection, but the window is shifted
    ''' earlier by Suu200. With Suu200 = 200, the window runs from -199 to 0. The area is first
    ''' filled with black so that earlier frame content does not show around the scaled image.
    ''' m_Boss_Game_On picks PicGameSelect00 for 0 or PicGameSelect01 for 1, and any other value
    ''' leaves only the black fill.
    ''' </summary>
    Private Sub DisplayGameSelect1_1_1(ByVal CanvasWork As Bitmap, ByVal Suu200 As Integer)
        Dim g As Graphics = Graphics.FromImage(CanvasWork)
        If m_GameTime >= 1 - Suu200 And m_GameTime <= 200 - Suu200 Then
            g.FillRectangle(Brushes.Black, WG, 0, B270, B480)
            If m_Boss_Game_On = 0 Then
                If m_GameTime >= 1 - Suu200 And m_GameTime <= 20 - Suu200 Then
                    ' m_GameTime - (1 - Suu200) counts frames since the shifted window opened. The
                    ' scaling therefore matches DisplayJikiSelect1_1_1 frame for frame, whatever
                    ' the value of Suu200.
                    g.DrawImage(PicGameSelect00.Image,
                    CSng(WG + 270 - 13.5 * (m_GameTime - (1 - Suu200))), 360 - 18 * (m_GameTime - (1 - Suu200)), 27 * (m_GameTime - (1 - Suu200)), 36 * (m_GameTime - (1 - Suu200)))
                End If
                If m_GameTime >= 21 - Suu200 And m_GameTime <= 180 - Suu200 Then
                    g.DrawImage(PicGameSelect00.Image, WG, 0, B270, B480)
                End If
                If m_GameTime >= 181 - Suu200 And m_GameTime <= 200 - Suu200 Then
                    g.DrawImage(PicGameSelect00.Image,
                    WG + 32 * (m_GameTime - (181 - Suu200)), 18 * (m_GameTime - (181 - Suu200)), B270 - 64 * (m_GameTime - (181 - Suu200)), B480 - 36 * (m_GameTime - (181 - Suu200)))
                End If
            End If
            If m_Boss_Game_On = 1 Then
                If m_GameTime >= 1 - Suu200 And m_GameTime <= 20 - Suu200 Then
                    g.DrawImage(PicGameSelect01.Image,
                    CSng(WG + 270 - 13.5 * (m_GameTime - (1 - Suu200))), 360 - 18 * (m_GameTime - (1 - Suu200)), 27 * (m_GameTime - (1 - Suu200)), 36 * (m_GameTime - (1 - Suu200)))
                End If
                If m_GameTime >= 21 - Suu200 And m_GameTime <= 180 - Suu200 Then
                    g.DrawImage(PicGameSelect01.Image, WG, 0, B270, B480)
                End If
                If m_GameTime >= 181 - Suu200 And m_GameTime <= 200 - Suu200 Then
                    g.DrawImage(PicGameSelect01.Image,
                    WG + 32 * (m_GameTime - (181 - Suu200)), 18 * (m_GameTime - (181 - Suu200)), B270 - 64 * (m_GameTime - (181 - Suu200)), B480 - 36 * (m_GameTime - (181 - Suu200)))
                End If
            End If
        End If
        g.Dispose()
    End Sub

End Class
