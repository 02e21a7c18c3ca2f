' Runs three per-enemy effects that share state through two-dimensional arrays indexed by enemy
' and slot. First, on stage 6 it dispatches enemies 52 to 56 to their own drawing routines.
' Second, it runs an explosion particle burst for each enemy: the init routine parks every
' particle, the move routine spawns and advances particles while the enemy's BonBon_Cnt is between
' 1 and 22, and the display routine draws them for the same window, growing in the first half and
' shrinking in the second. Third, it manages enemy bullet slots: init parks them, Put places an
' inactive slot next to its enemy according to m_Back_No and the enemy index, and SetPtn5 spaces
' Put calls by the enemy's shared counter. Each init routine must run before the matching move,
' display or put routine reads these arrays.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '敵キャラ

    '爆発

    '敵キャラ弾
    '' ch_Teki1_1_C_V1_Val0_0_0//x,y

    ''  ch_Teki1_1_C_V1_Val0_0_0//移動加速度,回転半径
    '  ch_Teki1_1_C_V1_Val0_0_0//移動モード

    Private Sub DisplayTeki_0_56_St6(CanvasWork As Bitmap)

        ' Only stage 6 uses this dispatcher; for any other m_Back_No the call draws nothing.
        If m_Back_No = 6 Then

            ' Each index from 52 to 56 has its own drawing routine, picked by the If chain below.
            For i1ch_Teki1_1 = 52 To 56 Step 1

                ' Only active enemies are drawn.
                If ch_Teki1_1_Active(i1ch_Teki1_1) = 1 Then
                    ' The zero and positive BonBon branches call the same routine, so an active
                    ' enemy is drawn whenever BonBon is zero or above, and a negative BonBon draws
                    ' nothing.
                    If ch_Teki1_1_BonBon(i1ch_Teki1_1) = 0 Then
                        If i1ch_Teki1_1 = 52 Then Call DisplayTeki_56_St1(CanvasWork, i1ch_Teki1_1)
                        If i1ch_Teki1_1 = 53 Then Call DisplayTeki_56_St2(CanvasWork, i1ch_Teki1_1)
                        If i1ch_Teki1_1 = 54 Then Call DisplayTeki_56_St3(CanvasWork, i1ch_Teki1_1)
                        If i1ch_Teki1_1 = 55 Then Call DisplayTeki_56_St4(CanvasWork, i1ch_Teki1_1)
                        If i1ch_Teki1_1 = 56 Then Call DisplayTeki_56_St5(CanvasWork, i1ch_Teki1_1)

                    End If
                    ' This repeats the dispatch above for the BonBon > 0 case with identical
                    ' calls.
                    If ch_Teki1_1_BonBon(i1ch_Teki1_1) > 0 Then
                        If i1ch_Teki1_1 = 52 Then Call DisplayTeki_56_St1(CanvasWork, i1ch_Teki1_1)
                        If i1ch_Teki1_1 = 53 Then Call DisplayTeki_56_St2(CanvasWork, i1ch_Teki1_1)
                        If i1ch_Teki1_1 = 54 Then Call DisplayTeki_56_St3(CanvasWork, i1ch_Teki1_1)
                        If i1ch_Teki1_1 = 55 Then Call DisplayTeki_56_St4(CanvasWork, i1ch_Teki1_1)
                        If i1ch_Teki1_1 = 56 Then Call DisplayTeki_56_St5(CanvasWork, i1ch_Teki1_1)
                    End If
                End If

            Next
        End If
    End Sub

    ''' <summary>
    ''' Resets every particle slot of every enemy so that the move routine sees them all as free to
    ''' spawn.
    ''' </summary>
    Private Sub InitTeki1_1_Bakuhatuen1_1_0()

        '爆発初期設定
        Dim i0ch_Teki1_1_Bakuhatuen1_1_0 As Integer
        Dim i1ch_Teki1_1_Bakuhatuen1_1_0 As Integer
        For i0ch_Teki1_1_Bakuhatuen1_1_0 = 0 To ch_Teki1_1_MAX

            For i1ch_Teki1_1_Bakuhatuen1_1_0 = 0 To ch_Teki1_1_Bakuhatuen1_1_0_MAX

                ' The -2550 and -3550 coordinates park the particle far outside the play area; the
                ' move routine uses the same pair when it retires a particle.
                ch_Teki1_1_Bakuhatuen1_1_0_x(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = -2550

                ch_Teki1_1_Bakuhatuen1_1_0_y(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = -3550
                ch_Teki1_1_Bakuhatuen1_1_0_dx(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = 0
                ch_Teki1_1_Bakuhatuen1_1_0_dy(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = 0
                ch_Teki1_1_Bakuhatuen1_1_0_bonbon(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = 0
                ' An active value of 0 marks the slot as spawnable in the move routine and skipped
                ' by the display routine.
                ch_Teki1_1_Bakuhatuen1_1_0_active(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = 0
            Next

            ' This resets the per-enemy counter once, after all of that enemy's slots.
            ch_Teki1_1_Bakuhatuen1_1_0_cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) = 0

        Next
    End Sub

    ''' <summary>
    ''' Each call advances the bursts by one step: it first spawns into free slots, then moves
    ''' active particles, then retires any that have left the bounds.
    ''' </summary>
    Private Sub MoveTeki1_1_Bakuhatuen1_1_0()

        Dim i0ch_Teki1_1_Bakuhatuen1_1_0 As Integer
        Dim i1ch_Teki1_1_Bakuhatuen1_1_0 As Integer

        For i0ch_Teki1_1_Bakuhatuen1_1_0 = 0 To ch_Teki1_1_MAX

            For i1ch_Teki1_1_Bakuhatuen1_1_0 = 0 To ch_Teki1_1_Bakuhatuen1_1_0_MAX

                ' Spawning happens only while the enemy's explosion count is between 1 and 22, the
                ' same window in which the display routine draws; outside it, particles that are
                ' already live keep moving until they leave the bounds.
                If (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) >= 1 And ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) <= 22) Then

                    ' The enemy itself must also be active, so a deactivated enemy spawns nothing
                    ' even inside the count window.
                    If ch_Teki1_1_Bakuhatuen1_1_0_active(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = 0 And ch_Teki1_1_Active(i0ch_Teki1_1_Bakuhatuen1_1_0) = 1 Then
                        ' The +15 offset on both axes starts the particle at the enemy's Px, Py
                        ' shifted by 15 pixels, the same point the bullet code uses as the enemy's
                        ' centre.
                        ch_Teki1_1_Bakuhatuen1_1_0_x(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = ch_Teki1_1_Px(i0ch_Teki1_1_Bakuhatuen1_1_0) + 15
                        ch_Teki1_1_Bakuhatuen1_1_0_y(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = ch_Teki1_1_Py(i0ch_Teki1_1_Bakuhatuen1_1_0) + 15

                        ' The horizontal speed is the difference of two draws plus 1. For example,
                        ' draws of 5 and 20 give dx = 5 - 20 + 1 = -14, so particles scatter both
                        ' left and right.
                        ch_Teki1_1_Bakuhatuen1_1_0_dx(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = Rnd.Next(24) - Rnd.Next(24) + 1
                        ' The vertical speed mostly comes out negative, which is upward on screen,
                        ' because the subtracted draw has the larger range. For example, draws of
                        ' 40 and 3 give dy = -40 + 3 - 1 = -38.
                        ch_Teki1_1_Bakuhatuen1_1_0_dy(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = -Rnd.Next(64) + Rnd.Next(12) - 1

                        ' The per-particle bonbon flag is cleared on spawn and is not read
                        ' anywhere in this code.
                        ch_Teki1_1_Bakuhatuen1_1_0_bonbon(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = 0 '' 爆発後ドロップアイテム
                        ch_Teki1_1_Bakuhatuen1_1_0_active(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = 1

                    End If
                End If

                ' This test runs even for a slot that was spawned in the same pass, so a new
                ' particle moves once on its first frame.
                If ch_Teki1_1_Bakuhatuen1_1_0_active(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = 1 Then

                    ' Position is advanced before the zero-speed fix below, so a particle spawned
                    ' with zero speed stays in place for one frame.
                    ch_Teki1_1_Bakuhatuen1_1_0_x(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) += ch_Teki1_1_Bakuhatuen1_1_0_dx(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0)
                    ch_Teki1_1_Bakuhatuen1_1_0_y(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) += ch_Teki1_1_Bakuhatuen1_1_0_dy(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0)
                    ' A zero speed would leave the particle stuck on screen and never retired. It
                    ' is therefore forced to 20 to the right, and to 20 upward for dy below.
                    If ch_Teki1_1_Bakuhatuen1_1_0_dx(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = 0 Then
                        ch_Teki1_1_Bakuhatuen1_1_0_dx(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = 20
                    End If
                    If ch_Teki1_1_Bakuhatuen1_1_0_dy(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = 0 Then
                        ch_Teki1_1_Bakuhatuen1_1_0_dy(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = -20
                    End If
                    ' The retire box extends 100 pixels beyond each edge of the B270 by B480 area,
                    ' with x shifted by WG. For example, with WG = 0 a particle at x = -100 is
                    ' retired.
                    If ch_Teki1_1_Bakuhatuen1_1_0_x(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) <= -100 + WG Or ch_Teki1_1_Bakuhatuen1_1_0_x(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) >= B270 + 100 + WG Or ch_Teki1_1_Bakuhatuen1_1_0_y(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) <= -100 Or ch_Teki1_1_Bakuhatuen1_1_0_y(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) >= B480 + 100 Then

                        ' Parking and clearing active makes the slot free again, so it respawns on
                        ' the next call if the enemy's count is still between 1 and 22.
                        ch_Teki1_1_Bakuhatuen1_1_0_x(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = -2550
                        ch_Teki1_1_Bakuhatuen1_1_0_y(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = -3550
                        ch_Teki1_1_Bakuhatuen1_1_0_active(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = 0
                    End If
                End If
            Next i1ch_Teki1_1_Bakuhatuen1_1_0

        Next i0ch_Teki1_1_Bakuhatuen1_1_0
    End Sub

    ''' <summary>
    ''' Draws every active particle as a scaled 80x80 cell from a sprite strip. The slot index picks
    ''' the cell and the base size, and the enemy's BonBon_Cnt picks between a steady phase and a
    ''' shrinking phase.
    ''' </summary>
    Private Sub DisplayTeki1_1_Bakuhatuen1_1_0(CanvasWork As Bitmap)
        Dim i0ch_Teki1_1_Bakuhatuen1_1_0 As Integer
        Dim i1ch_Teki1_1_Bakuhatuen1_1_0 As Integer

        ' The Using block disposes the Graphics object after all particles are drawn onto
        ' CanvasWork.
        Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
        For i0ch_Teki1_1_Bakuhatuen1_1_0 = 0 To ch_Teki1_1_MAX
            For i1ch_Teki1_1_Bakuhatuen1_1_0 = 0 To ch_Teki1_1_Bakuhatuen1_1_0_MAX
                If ch_Teki1_1_Bakuhatuen1_1_0_active(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) = 1 Then
                    ' Particles of enemies above index 56 are never drawn, even when active.
                    If i0ch_Teki1_1_Bakuhatuen1_1_0 >= 0 And i0ch_Teki1_1_Bakuhatuen1_1_0 <= 56 Then
                        ' Steady phase, counts 1 to 11: each sprite is drawn at its full base
                        ' size, centred on the particle by subtracting half that size from x and
                        ' y.
                        If ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) >= 1 And ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) <= 11 Then
                            ' Slots 0 to 15 use the smallest size, 20x20, taken from the cell at x
                            ' = 80 of PicZbak5b_y.
                            If i1ch_Teki1_1_Bakuhatuen1_1_0 >= 0 And i1ch_Teki1_1_Bakuhatuen1_1_0 <= 15 Then
                                g.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) - 10, ch_Teki1_1_Bakuhatuen1_1_0_y(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) - 10), New Size(20, 20)), New Rectangle(New Point(80, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            End If
                            If i1ch_Teki1_1_Bakuhatuen1_1_0 >= 16 And i1ch_Teki1_1_Bakuhatuen1_1_0 <= 31 Then
                                ' Slots 16 to 31 are drawn at 40x40 from the cell at x = 160,
                                ' offset by 20 to stay centred.
                                g.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) - 20, ch_Teki1_1_Bakuhatuen1_1_0_y(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) - 20), New Size(40, 40)), New Rectangle(New Point(160, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            End If
                            If i1ch_Teki1_1_Bakuhatuen1_1_0 >= 32 And i1ch_Teki1_1_Bakuhatuen1_1_0 <= 47 Then
                                ' Slots 32 to 47 are drawn at 60x60 and come from PicZbak5b rather
                                ' than the _y image.
                                g.DrawImage(PicZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) - 30, ch_Teki1_1_Bakuhatuen1_1_0_y(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) - 30), New Size(60, 60)), New Rectangle(New Point(240, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            End If
                            ' Slots 48 to 55 and 56 to 64 are both drawn at 80x80 from the cell at
                            ' x = 400 but from different images; slots above 64 have no branch and
                            ' are not drawn.
                            If i1ch_Teki1_1_Bakuhatuen1_1_0 >= 48 And i1ch_Teki1_1_Bakuhatuen1_1_0 <= 55 Then
                                g.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) - 40, ch_Teki1_1_Bakuhatuen1_1_0_y(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) - 40), New Size(80, 80)), New Rectangle(New Point(400, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            End If

                            If i1ch_Teki1_1_Bakuhatuen1_1_0 >= 56 And i1ch_Teki1_1_Bakuhatuen1_1_0 <= 64 Then
                                g.DrawImage(PicZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) - 40, ch_Teki1_1_Bakuhatuen1_1_0_y(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) - 40), New Size(80, 80)), New Rectangle(New Point(400, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            End If
                        End If
                        ' Shrinking phase, counts 12 to 22: with k = BonBon_Cnt - 12 running from
                        ' 0 to 10, each sprite loses a tenth of its base size per count, and its
                        ' corner moves by half that loss so it stays centred. At count 22 every
                        ' size reaches 0.
                        If ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) >= 12 And ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) <= 22 Then

                            If i1ch_Teki1_1_Bakuhatuen1_1_0 >= 0 And i1ch_Teki1_1_Bakuhatuen1_1_0 <= 15 Then
                                ' Worked example for the 20x20 slots: at count 15, k = 3, so the
                                ' size is 20 - 6 = 14 and the offset is -10 + 3 = -7, half of 14.
                                g.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) - 10 + (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) - 12), ch_Teki1_1_Bakuhatuen1_1_0_y(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) - 10 + (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) - 12)), New Size(20 - 2 * (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) - 12), 20 - 2 * (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) - 12))), New Rectangle(New Point(80, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            End If

                            If i1ch_Teki1_1_Bakuhatuen1_1_0 >= 16 And i1ch_Teki1_1_Bakuhatuen1_1_0 <= 31 Then
                                ' Same rule for the 40x40 slots: at count 15 the size is 40 - 12 =
                                ' 28 and the offset is -20 + 6 = -14.
                                g.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) - 20 + 2 * (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) - 12), ch_Teki1_1_Bakuhatuen1_1_0_y(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) - 20 + 2 * (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) - 12)), New Size(40 - 4 * (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) - 12), 40 - 4 * (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) - 12))), New Rectangle(New Point(160, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            End If

                            If i1ch_Teki1_1_Bakuhatuen1_1_0 >= 32 And i1ch_Teki1_1_Bakuhatuen1_1_0 <= 47 Then
                                ' For the 60x60 slots the size drops by 6 and the corner moves by
                                ' 3 per count.
                                g.DrawImage(PicZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) - 30 + 3 * (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) - 12), ch_Teki1_1_Bakuhatuen1_1_0_y(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) - 30 + 3 * (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) - 12)), New Size(60 - 6 * (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) - 12), 60 - 6 * (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) - 12))), New Rectangle(New Point(240, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            End If
                            If i1ch_Teki1_1_Bakuhatuen1_1_0 >= 48 And i1ch_Teki1_1_Bakuhatuen1_1_0 <= 55 Then
                                ' For the 80x80 slots the size drops by 8 and the corner moves by
                                ' 4 per count, so at count 17 the size is 40 and the offset is
                                ' -20.
                                g.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) - 40 + 4 * (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) - 12), ch_Teki1_1_Bakuhatuen1_1_0_y(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) - 40 + 4 * (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) - 12)), New Size(80 - 8 * (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) - 12), 80 - 8 * (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) - 12))), New Rectangle(New Point(400, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            End If
                            ' Slots 56 to 64 shrink exactly like slots 48 to 55 but read from
                            ' PicZbak5b.
                            If i1ch_Teki1_1_Bakuhatuen1_1_0 >= 56 And i1ch_Teki1_1_Bakuhatuen1_1_0 <= 64 Then
                                g.DrawImage(PicZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) - 40 + 4 * (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) - 12), ch_Teki1_1_Bakuhatuen1_1_0_y(i0ch_Teki1_1_Bakuhatuen1_1_0, i1ch_Teki1_1_Bakuhatuen1_1_0) - 40 + 4 * (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) - 12)), New Size(80 - 8 * (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) - 12), 80 - 8 * (ch_Teki1_1_BonBon_Cnt(i0ch_Teki1_1_Bakuhatuen1_1_0) - 12))), New Rectangle(New Point(400, 0), New Size(80, 80)), GraphicsUnit.Pixel)

                            End If
                        End If

                    End If

                End If

            Next
        Next
        End Using
    End Sub

    ''' <summary>
    ''' Resets every bullet slot of every enemy to an inactive, parked state, so that Put treats
    ''' each slot as free.
    ''' </summary>
    Private Sub InitTeki1_1_C_V1_Val0_0_0()

        '初期化
        Dim i0ch_Teki1_1_C_V1_Val0_0_0 As Integer
        Dim i1ch_Teki1_1_C_V1_Val0_0_0 As Integer
        For i0ch_Teki1_1_C_V1_Val0_0_0 = 0 To ch_Teki1_1_MAX

            ' The inner loop covers slots 0 through ch_Teki1_1_C_V1_Val0_0_0_MAX inclusive,
            ' matching the bounds the other routines use for this array.
            For i1ch_Teki1_1_C_V1_Val0_0_0 = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX 'TotalKazu

                '' ch_Teki1_1_C_V1_Val0_0_0//x座標
                ch_Teki1_1_C_V1_Val0_0_0_x(i0ch_Teki1_1_C_V1_Val0_0_0, i1ch_Teki1_1_C_V1_Val0_0_0) = B270 + 2550
                '' ch_Teki1_1_C_V1_Val0_0_0//y座標
                ch_Teki1_1_C_V1_Val0_0_0_y(i0ch_Teki1_1_C_V1_Val0_0_0, i1ch_Teki1_1_C_V1_Val0_0_0) = (B480 - 10) / 2

                ' Put overwrites dx, dy, drt, acnt, stf and the bonbon fields on every launch, but
                ' it sets x, y and dr only for the stage and index cases it lists.
                ch_Teki1_1_C_V1_Val0_0_0_dx(i0ch_Teki1_1_C_V1_Val0_0_0, i1ch_Teki1_1_C_V1_Val0_0_0) = 0 'ch_Teki1_1_C_V1_Val0_0_0//移動加速

                ch_Teki1_1_C_V1_Val0_0_0_dy(i0ch_Teki1_1_C_V1_Val0_0_0, i1ch_Teki1_1_C_V1_Val0_0_0) = 0 'ch_Teki1_1_C_V1_Val0_0_0//移動加速

                ch_Teki1_1_C_V1_Val0_0_0_dr(i0ch_Teki1_1_C_V1_Val0_0_0, i1ch_Teki1_1_C_V1_Val0_0_0) = 0 'ch_Teki1_1_C_V1_Val0_0_0//移動角度

                ch_Teki1_1_C_V1_Val0_0_0_drt(i0ch_Teki1_1_C_V1_Val0_0_0, i1ch_Teki1_1_C_V1_Val0_0_0) = 0 'ch_Teki1_1_C_V1_Val0_0_0//移動距離半径

                ch_Teki1_1_C_V1_Val0_0_0_acnt(i0ch_Teki1_1_C_V1_Val0_0_0, i1ch_Teki1_1_C_V1_Val0_0_0) = 0 'ch_Teki1_1_C_V1_Val0_0_0//アクション
                ch_Teki1_1_C_V1_Val0_0_0_stf(i0ch_Teki1_1_C_V1_Val0_0_0, i1ch_Teki1_1_C_V1_Val0_0_0) = 0 'ch_Teki1_1_C_V1_Val0_0_0//状態

                ch_Teki1_1_C_V1_Val0_0_0_bonbon(i0ch_Teki1_1_C_V1_Val0_0_0, i1ch_Teki1_1_C_V1_Val0_0_0) = 0
                ch_Teki1_1_C_V1_Val0_0_0_bonbon_cnt(i0ch_Teki1_1_C_V1_Val0_0_0, i1ch_Teki1_1_C_V1_Val0_0_0) = 0 '爆発後消失カウンタ

                ' An active value of 0 is the only condition Put checks before reusing the slot.
                ch_Teki1_1_C_V1_Val0_0_0_active(i0ch_Teki1_1_C_V1_Val0_0_0, i1ch_Teki1_1_C_V1_Val0_0_0) = 0 'ch_Teki1_1_C_V1_Val0_0_0//画面表示

            Next
            ' This is the per-enemy counter that SetPtn5 compares against to decide when each slot
            ' fires.
            ch_Teki1_1_C_V1_Val0_0_0_cnt(i0ch_Teki1_1_C_V1_Val0_0_0) = 0 'ch_Teki1_1_C_V1_Val0_0_0//共通カウンタ
        Next
    End Sub

    ''' <summary>
    ''' Launches bullet slot Kazu1 of enemy Kazu0. The start point is the enemy centre (Px + 15, Py
    ''' + 15) pushed out by a radius along an angle that depends on the stage, the enemy index and,
    ''' for some cases, the enemy's Mr1_1 angle in degrees. dr stores that angle in radians.
    ''' </summary>
    Private Sub PutTeki1_1_C_V1_Val0_0_0(Kazu0 As Integer, Kazu1 As Integer)
        ' A slot that is still active is left untouched, so repeated calls never restart a bullet
        ' in flight.
        If ch_Teki1_1_C_V1_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            'ステージ別
            If m_Back_No = 1 Then
                ' On stage 1, enemies 0 to 3 fire straight along Mr1_1 at radius 30. For example,
                ' with Mr1_1 = 90 the start is (Px + 15, Py + 45), because y grows downward on
                ' screen, and dr is pi/2.
                If Kazu0 >= 0 And Kazu0 <= 3 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30 * Math.Cos(ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30 * Math.Sin(ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)

                    ' dr is set only for slots 0 to 19; higher slots keep whatever dr they last
                    ' held.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180
                    End If
                End If

                ' Enemies 4 to 9 fire from the opposite side, with the angle turned by 180
                ' degrees. With Mr1_1 = 0 the start is (Px - 15, Py + 15), which follows from cos
                ' 180 = -1.
                If Kazu0 >= 4 And Kazu0 <= 9 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30 * Math.Cos((180 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30 * Math.Sin((180 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (180 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    End If
                End If

                ' Enemies 10 to 15 subtract 90 degrees from Mr1_1, so an Mr1_1 of 90 fires along 0
                ' degrees, to the right.
                If Kazu0 >= 10 And Kazu0 <= 15 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30 * Math.Cos((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30 * Math.Sin((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    End If
                End If

                ' Enemies 28 to 33 ignore Mr1_1 and always fire straight down from 40 pixels below
                ' the centre, that is (Px + 15, Py + 55).
                If Kazu0 >= 28 And Kazu0 <= 33 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 40 * Math.Cos(90 * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 40 * Math.Sin(90 * Math.PI / 180)

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                End If
                ' Enemies 34 to 36 also fire straight down, but from 30 pixels below the centre,
                ' that is (Px + 15, Py + 45).
                If Kazu0 >= 34 And Kazu0 <= 36 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30 * Math.Cos(90 * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30 * Math.Sin(90 * Math.PI / 180)

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                End If
            End If

            ' On stage 2, enemies 0 to 3 fire straight down at radius 40, and enemies 10 to 15 use
            ' Mr1_1 - 90 at radius 40.
            If m_Back_No = 2 Then
                '砲台1
                If Kazu0 >= 0 And Kazu0 <= 3 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 40 * Math.Cos(90 * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 40 * Math.Sin(90 * Math.PI / 180)

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If

                End If

                If Kazu0 >= 10 And Kazu0 <= 15 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 40 * Math.Cos((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 40 * Math.Sin((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    End If
                End If

                ''機体　大
                If Kazu0 = 56 Then
                    ' Enemy 56 fires from a fixed point: y works out to Py - 165 + 284 = Py + 119,
                    ' and there is no +15 on y.
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 284

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                End If

            End If

            ' The stage 3 turret test that follows reads as (13 to 25) Or 39, because And binds
            ' tighter than Or in VB; those enemies fire straight down at radius 40.
            If m_Back_No = 3 Then
                '砲台2
                If Kazu0 >= 13 And Kazu0 <= 25 Or Kazu0 = 39 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 40 * Math.Cos(90 * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 40 * Math.Sin(90 * Math.PI / 180)

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If

                End If

                '機体   大
                If Kazu0 = 56 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ' Here enemy 56's muzzle is at Py - 165 + 233 = Py + 68.
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 233

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If

                End If
            End If

            ' On stage 4, enemies 0 to 3 add 90 degrees to Mr1_1 at radius 40, and enemies 16 to
            ' 27 subtract 90 at radius 86.
            If m_Back_No = 4 Then

                If Kazu0 >= 0 And Kazu0 <= 3 Then

                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 40 * Math.Cos((90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 40 * Math.Sin((90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    End If

                End If

                If Kazu0 >= 16 And Kazu0 <= 27 Then
                    '砲台2
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 86 * Math.Cos((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 86 * Math.Sin((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    End If
                End If

                '機体　大
                If Kazu0 = 56 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ' Stage 4's enemy 56 fires from Py - 175 + 324 = Py + 149.
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 324

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If

                End If
            End If

            ' On stage 5, enemies 0 to 3 use Mr1_1 + 90 at radius 86. With Mr1_1 = 0 the start is
            ' (Px + 15, Py + 101).
            If m_Back_No = 5 Then

                If Kazu0 >= 0 And Kazu0 <= 3 Then
                    '砲台1
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 86 * Math.Cos((90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 86 * Math.Sin((90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    End If

                End If

                ' Enemies 16 to 19 fire straight down from Py + 101, the same point the angled
                ' form gives at 90 degrees and radius 86, but written without trigonometry.
                If Kazu0 >= 16 And Kazu0 <= 19 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 86

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If

                End If

                ' Enemies 20 to 25 use Mr1_1 - 90 at the slightly larger radius of 88.
                If Kazu0 >= 20 And Kazu0 <= 25 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 88 * Math.Cos((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 88 * Math.Sin((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    End If

                End If
                If Kazu0 = 56 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ' Stage 5's enemy 56 fires from Py - 165 + 305 = Py + 140.
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 305

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                End If
            End If

            ' These lines run for every free slot, whatever the stage. When no branch above
            ' matched, x, y and dr keep their previous values, such as the parked values from
            ' init, yet the slot is still activated.
            ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9 'ch_Teki1_1_C_V1_Val0_0_0//移動加速
            ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9 'ch_Teki1_1_C_V1_Val0_0_0//移動加速
            ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0 'ch_Teki1_1_C_V1_Val0_0_0//移動半径
            ch_Teki1_1_C_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0 'ch_Teki1_1_C_V1_Val0_0_0//アクションカウンタ
            ' stf = 1 marks the slot as launched, against 0 after init.
            ch_Teki1_1_C_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1 'ch_Teki1_1_C_V1_Val0_0_0//状態
            ch_Teki1_1_C_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0 ' ch_Teki1_1_C_V1_Val0_0_0//ビジュアル爆弾

            ch_Teki1_1_C_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ' Activation comes last, after every field of the slot has been filled.
            ch_Teki1_1_C_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 'ch_Teki1_1_C_V1_Val0_0_0//画面表示

        End If
    End Sub

    ''' <summary>
    ''' Slot i fires only when the enemy's shared counter equals 5 * i. For example, slot 0 fires at
    ''' count 0 and slot 3 at count 15, and a count that is not a multiple of 5 fires nothing.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_C_V1_Val0_0_0(Kazu0 As Integer, i As Integer)

        ' Because Put ignores active slots, a match while slot i is still in flight does not
        ' relaunch it.
        If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V1_Val0_0_0(Kazu0, i)
        End If

    End Sub

End Class
