' Moves, collects and draws the items that defeated enemies drop, and places the enemies of stages
' 1 and 2 at fixed clock ticks. MoveItem1_1 releases a burst of items from enemy slot j when that
' enemy's ch_Teki1_1_BonBon_Cnt reaches 18, steers them toward the player, runs a 20-call pickup
' sequence on contact that awards score, speed and an item count, and culls anything that leaves
' the field. DrawItem1_1 reads the positions MoveItem1_1 leaves in the shared (enemy slot, item
' slot) arrays and also advances each item's animation counter itself. Put_GameNo01 and
' Put_GameNo02 call PutTeki1_1p on exact m_GameTime values, each only for its own m_Back_No.
' Option Strict Off lets Double results, such as the trigonometry and the divisions by 2, be
' narrowed implicitly where Integer values are taken, as in the Point constructor.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
#End Region
	

    ''' <summary>
    ''' Each call visits every enemy slot j and item slot i and, in order, spawns, steers and moves,
    ''' runs the pickup sequence, does the pickup hit test, then culls. Because the hit test comes
    ''' after the pickup block, a contact found in this pass starts counting on the next call.
    ''' </summary>
    Private Sub MoveItem1_1()
        Dim i As Integer
        Dim j As Integer

        For j = 0 To ch_Teki1_1_MAX
            For i = 0 To ch_Item1_1_MAX
                ' Only spawning depends on item mode; movement, pickup and culling below still run
                ' for slots that are already active when it is off.
                If m_Itemu_On = 1 Then
                    ' Stage 1 uses only item slot 0, stage 2 slots 0 to 6 and stages 3 to 8 slots
                    ' 0 to 8, so an enemy releases 1, 7 or 9 items, provided ch_Item1_1_MAX
                    ' reaches that high.
                    If m_Back_No = 1 Then
                        If i = 0 Then
                            ' The burst fires only on the call where the enemy's counter is
                            ' exactly 18, and only into free slots; a slot still active from an
                            ' earlier burst is skipped, not reused.
                            If ch_Item1_1_Active(j, i) = 0 And ch_Teki1_1_BonBon_Cnt(j) = 18 Then
                                ' Items start 15 pixels right of and below the enemy's position,
                                ' with every motion and animation counter cleared.
                                ch_Item1_1_x(j, i) = ch_Teki1_1_Px(j) + 15
                                ch_Item1_1_y(j, i) = ch_Teki1_1_Py(j) + 15
                                ch_Item1_1_dx(j, i) = 0
                                ch_Item1_1_dy(j, i) = 0
                                ch_Item1_1_cnt1_1(j, i) = 0
                                ch_Item1_1_cn1_1(j, i) = 0
                                ch_Item1_1_drt1_1(j, i) = 0
                                ' A heading of 90 degrees means straight down the screen (positive
                                ' y) under the cos/sin update below; it is replaced on the first
                                ' movement frame.
                                ch_Item1_1_dr1_1(j, i) = Math.PI / 180 * 90
                                ch_Item1_1_acnt(j, i) = 0
                                ch_Item1_1_acn(j, i) = 0
                                ' Active2 must be cleared here because a collected item keeps the
                                ' value 2 and the cull below does not reset it.
                                ch_Item1_1_Active2(j, i) = 0
                                ch_Item1_1_Active(j, i) = 1
                            End If
                        End If
                    End If

                    If m_Back_No = 2 Then
                        If i >= 0 And i <= 6 Then
                            If ch_Item1_1_Active(j, i) = 0 And ch_Teki1_1_BonBon_Cnt(j) = 18 Then
                                ch_Item1_1_x(j, i) = ch_Teki1_1_Px(j) + 15
                                ch_Item1_1_y(j, i) = ch_Teki1_1_Py(j) + 15
                                ch_Item1_1_dx(j, i) = 0
                                ch_Item1_1_dy(j, i) = 0
                                ch_Item1_1_cnt1_1(j, i) = 0
                                ch_Item1_1_cn1_1(j, i) = 0
                                ch_Item1_1_drt1_1(j, i) = 0
                                ch_Item1_1_dr1_1(j, i) = Math.PI / 180 * 90
                                ch_Item1_1_acnt(j, i) = 0
                                ch_Item1_1_acn(j, i) = 0
                                ch_Item1_1_Active2(j, i) = 0
                                ch_Item1_1_Active(j, i) = 1
                            End If
                        End If
                    End If

                    ' Stages 3 through 8 share the nine-slot burst; an m_Back_No outside 1 to 8
                    ' spawns nothing.
                    If m_Back_No >= 3 And m_Back_No <= 8 Then
                        If i >= 0 And i <= 8 Then
                            If ch_Item1_1_Active(j, i) = 0 And ch_Teki1_1_BonBon_Cnt(j) = 18 Then
                                ch_Item1_1_x(j, i) = ch_Teki1_1_Px(j) + 15
                                ch_Item1_1_y(j, i) = ch_Teki1_1_Py(j) + 15
                                ch_Item1_1_dx(j, i) = 0
                                ch_Item1_1_dy(j, i) = 0
                                ch_Item1_1_cnt1_1(j, i) = 0
                                ch_Item1_1_cn1_1(j, i) = 0
                                ch_Item1_1_drt1_1(j, i) = 0
                                ch_Item1_1_dr1_1(j, i) = Math.PI / 180 * 90
                                ch_Item1_1_acnt(j, i) = 0
                                ch_Item1_1_acn(j, i) = 0
                                ch_Item1_1_Active2(j, i) = 0
                                ch_Item1_1_Active(j, i) = 1
                            End If
                        End If
                    End If
                End If

                ' drt1_1 runs a 121-frame cycle: frames 1 to 15 spread the burst into a fan aimed
                ' at the player, frames 16 to 120 home straight in, and at 121 it wraps to 0 so
                ' the next call starts the fan phase again.
                If ch_Item1_1_Active(j, i) = 1 Then
                    ch_Item1_1_drt1_1(j, i) = ch_Item1_1_drt1_1(j, i) + 1

                    ' The fan heading is recomputed on every frame of this phase, so the fan turns
                    ' with the player instead of staying fixed at spawn.
                    If ch_Item1_1_drt1_1(j, i) >= 1 And ch_Item1_1_drt1_1(j, i) <= 15 Then
                        ch_Item1_1_dx(j, i) = 8
                        ch_Item1_1_dy(j, i) = 8
                        If m_Back_No = 1 Then
                            If i = 0 Then
                                ' Atan2 of item minus target gives the direction from the target
                                ' point (player position plus 25, 30) to the item; adding pi
                                ' reverses it to point from the item at the player. With i = 0 the
                                ' 20 * i term is zero, so the single stage-1 item flies straight
                                ' at the player.
                                ch_Item1_1_dr1_1(j, i) = 20 * i * Math.PI / 180 + Math.PI + Math.Atan2(ch_Item1_1_y(j, i) - (ch_Jiki1_1_Py + 30), ch_Item1_1_x(j, i) - (ch_Jiki1_1_Px + 25))
                            End If
                        End If
                        If m_Back_No = 2 Then
                            If i >= 0 And i <= 6 Then
                                ' The offsets 20 * i - 60 degrees give -60, -40, ..., +60 for i =
                                ' 0 to 6, a seven-way fan symmetric about the aim line, with i = 3
                                ' aimed straight at the player.
                                ch_Item1_1_dr1_1(j, i) = 20 * i * Math.PI / 180 + Math.PI / 180 * -60 + Math.PI + Math.Atan2(ch_Item1_1_y(j, i) - (ch_Jiki1_1_Py + 30), ch_Item1_1_x(j, i) - (ch_Jiki1_1_Px + 25))
                            End If
                        End If
                        If m_Back_No >= 3 And m_Back_No <= 8 Then
                            If i >= 0 And i <= 8 Then
                                ' The offsets 20 * i - 80 give -80 to +80 in 20-degree steps for i
                                ' = 0 to 8, so the middle item, i = 4, aims straight at the
                                ' player.
                                ch_Item1_1_dr1_1(j, i) = 20 * i * Math.PI / 180 + Math.PI / 180 * -80 + Math.PI + Math.Atan2(ch_Item1_1_y(j, i) - (ch_Jiki1_1_Py + 30), ch_Item1_1_x(j, i) - (ch_Jiki1_1_Px + 25))
                            End If
                        End If
                    End If

                    If ch_Item1_1_drt1_1(j, i) >= 16 And ch_Item1_1_drt1_1(j, i) <= 120 Then
                        ' Homing speed rises with the stage: 9 pixels per frame on stage 1, 16 on
                        ' stage 8, against 8 during the fan.
                        ch_Item1_1_dx(j, i) = 8 + m_Back_No
                        ch_Item1_1_dy(j, i) = 8 + m_Back_No
                        ch_Item1_1_dr1_1(j, i) = Math.PI + Math.Atan2(ch_Item1_1_y(j, i) - (ch_Jiki1_1_Py + 30), ch_Item1_1_x(j, i) - (ch_Jiki1_1_Px + 25))
                    End If

                    ' On the wrap frame the counter becomes 0 but dx, dy and the heading from
                    ' frame 120 are kept, so the item still moves on this call.
                    If ch_Item1_1_drt1_1(j, i) >= 121 Then
                        ch_Item1_1_drt1_1(j, i) = 0
                    End If

                    ' Equal dx and dy make this a step of dx pixels along the heading; heading 0
                    ' moves +8 in x, heading 90 degrees +8 in y.
                    ch_Item1_1_x(j, i) = ch_Item1_1_x(j, i) + ch_Item1_1_dx(j, i) * Math.Cos(ch_Item1_1_dr1_1(j, i))
                    ch_Item1_1_y(j, i) = ch_Item1_1_y(j, i) + ch_Item1_1_dy(j, i) * Math.Sin(ch_Item1_1_dr1_1(j, i))
                End If

                ' The pickup sequence lasts 20 calls once the hit test below sets Active2 to 1:
                ' cnt1_1 climbs from 1 to 20 while cn1_1 rises by 2 for the first ten calls (to
                ' 20) and falls by 4 for the next ten (to -20).
                If ch_Item1_1_Active2(j, i) = 1 Then
                    ch_Item1_1_dx(j, i) = 0
                    ch_Item1_1_dy(j, i) = 0
                    ' Capping the increment at 20 lets cnt1_1 freeze once it is set to 21.
                    If ch_Item1_1_cnt1_1(j, i) >= 0 And ch_Item1_1_cnt1_1(j, i) <= 20 Then
                        ch_Item1_1_cnt1_1(j, i) = ch_Item1_1_cnt1_1(j, i) + 1
                    End If
                    If ch_Item1_1_cnt1_1(j, i) >= 1 And ch_Item1_1_cnt1_1(j, i) <= 10 Then
                        ch_Item1_1_cn1_1(j, i) = ch_Item1_1_cn1_1(j, i) + 2
                    End If
                    If ch_Item1_1_cnt1_1(j, i) >= 11 And ch_Item1_1_cnt1_1(j, i) <= 20 Then
                        ch_Item1_1_cn1_1(j, i) = ch_Item1_1_cn1_1(j, i) - 4
                    End If
                    ' Fires on the 20th call of the sequence and only once, because Active2 moves
                    ' to 2 and this block is not entered again until a respawn clears it.
                    If ch_Item1_1_cnt1_1(j, i) >= 20 Then
                        ch_Item1_1_cnt1_1(j, i) = 21
                        ' The parking coordinates lie far outside the visible area, so the cull
                        ' further down deactivates the slot in this same pass whenever the field
                        ' bounds fall inside them.
                        ch_Item1_1_x(j, i) = -5550
                        ch_Item1_1_y(j, i) = 5550
                        ch_Item1_1_Active2(j, i) = 2
                        ' Score goes to the current player character's own total: 25 for m_Jiki_No
                        ' 1, 26 for 2, 27 for 3; any other value scores nothing.
                        If m_Jiki_No = 1 Then
                            m_Score_p1 = m_Score_p1 + (24 + m_Jiki_No)
                        End If
                        If m_Jiki_No = 2 Then
                            m_Score_p2 = m_Score_p2 + (24 + m_Jiki_No)
                        End If
                        If m_Jiki_No = 3 Then
                            m_Score_p3 = m_Score_p3 + (24 + m_Jiki_No)
                        End If
                        ' With speed-up off, each pickup resets the bonus to 0; with it on,
                        ' pickups between ticks 1000 and 6000 add 1 up to a cap of 6, and pickups
                        ' outside that window leave it as it is.
                        If m_SpeedUp_On = 0 Then
                            ch_Item1_1_Jiki1_1_Speed = 0
                        End If
                        If m_SpeedUp_On = 1 Then
                            If m_GameTime >= 1000 And m_GameTime <= 6000 Then
                                ' Only items from enemy slots 0 to 55 count, so items from slot
                                ' 56, which both stage schedules place last at tick 3460, never
                                ' raise the speed.
                                If j >= 0 And j <= 55 Then
                                    ch_Item1_1_Jiki1_1_Speed = ch_Item1_1_Jiki1_1_Speed + 1
                                    If ch_Item1_1_Jiki1_1_Speed >= 6 Then
                                        ch_Item1_1_Jiki1_1_Speed = 6
                                    End If
                                End If
                            End If
                        End If
                        ' Each finished pickup adds one to m_Itemusuu whatever the score and speed
                        ' settings.
                        m_Itemusuu = m_Itemusuu + 1
                    End If
                End If

                ' The bounds are inclusive, so an item centre anywhere from the player's position
                ' to 50 pixels right and 60 pixels down counts as contact. The test runs for every
                ' slot, and while an item stays inside it rewrites Active2 = 1 without resetting
                ' cnt1_1.
                If ch_Item1_1_x(j, i) >= ch_Jiki1_1_Px And ch_Item1_1_x(j, i) <= ch_Jiki1_1_Px + 50 Then
                    If ch_Item1_1_y(j, i) >= ch_Jiki1_1_Py And ch_Item1_1_y(j, i) <= ch_Jiki1_1_Py + 60 Then
                        ch_Item1_1_Active2(j, i) = 1
                    End If
                End If


                ' Culls anything more than 100 pixels outside a field that spans WG to B270 + WG
                ' horizontally and 0 to B480 vertically. drt1_1 and Active2 are not reset here;
                ' the spawn block clears them.
                If ch_Item1_1_x(j, i) <= -100 + WG Or ch_Item1_1_x(j, i) >= B270 + 100 + WG Or ch_Item1_1_y(j, i) <= -100 Or ch_Item1_1_y(j, i) >= B480 + 100 Then
                    ch_Item1_1_x(j, i) = -5550
                    ch_Item1_1_y(j, i) = 5550
                    ch_Item1_1_dx(j, i) = 0
                    ch_Item1_1_dy(j, i) = 0
                    ch_Item1_1_cnt1_1(j, i) = 0
                    ch_Item1_1_cn1_1(j, i) = 0
                    ch_Item1_1_acnt(j, i) = 0
                    ch_Item1_1_Active(j, i) = 0
                End If

            Next i
        Next j
    End Sub

    ''' <summary>
    ''' Draws onto the bitmap the caller passes in, and nothing is drawn until item mode is on and
    ''' the clock has reached 201. A slot is drawn while it flies (Active = 1) or while its pickup
    ''' sequence runs (Active2 = 1).
    ''' </summary>
    Private Sub DrawItem1_1(ByVal CanvasWork As Bitmap)
        If m_Itemu_On = 1 Then
            If m_GameTime >= 201 Then
                Dim CanvasGr As Graphics
                Dim j As Integer
                Dim i As Integer
                Dim myMat As Drawing2D.Matrix
                Dim CanvasGr2 As Graphics
                Dim myMat2 As Drawing2D.Matrix

                For j = 0 To ch_Teki1_1_MAX
                    For i = 0 To ch_Item1_1_MAX
                        If ch_Item1_1_Active(j, i) = 1 Or ch_Item1_1_Active2(j, i) = 1 Then
                            ' acnt cycles over 11 calls: acn gains 2 on calls 1 to 5, loses 2 on 6
                            ' to 10, and acnt resets on 11, so acn returns to its starting value
                            ' every 11 draws. It advances here rather than in MoveItem1_1, so it
                            ' ticks once per draw.
                            ch_Item1_1_acnt(j, i) = ch_Item1_1_acnt(j, i) + 1
                            If ch_Item1_1_acnt(j, i) >= 1 And ch_Item1_1_acnt(j, i) <= 5 Then
                                ch_Item1_1_acn(j, i) = ch_Item1_1_acn(j, i) + 2
                            End If
                            If ch_Item1_1_acnt(j, i) >= 6 And ch_Item1_1_acnt(j, i) <= 10 Then
                                ch_Item1_1_acn(j, i) = ch_Item1_1_acn(j, i) - 2
                            End If
                            If ch_Item1_1_acnt(j, i) >= 11 Then
                                ch_Item1_1_acnt(j, i) = 0
                            End If

                            ' Odd stages draw the sprite unrotated (0 degrees about its centre);
                            ' even stages rotate it 90 degrees about the item position, turning
                            ' the 48 by 24 sprite upright. An m_Back_No outside 1 to 8 draws
                            ' nothing.
                            If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                                myMat = New Drawing2D.Matrix
                                myMat.RotateAt(0, New Point(ch_Item1_1_x(j, i), ch_Item1_1_y(j, i)))
                                ' A new Graphics object and matrix are made and disposed for each
                                ' item, so one item's rotation never carries into the next draw.
                                CanvasGr = Graphics.FromImage(CanvasWork)
                                CanvasGr.Transform = myMat
                                ' Copies the 48 by 24 pixel region at the top-left of PicItem0_0's
                                ' image into a rectangle centred on the item: for an item at (100,
                                ' 200) the destination spans x 76 to 124 and y 188 to 212 before
                                ' rotation.
                                CanvasGr.DrawImage(PicItem0_0.Image, New Rectangle(New Point(ch_Item1_1_x(j, i) - 24, ch_Item1_1_y(j, i) - 12), New Size(48, 24)), New Rectangle(New Point(0, 0), New Size(48, 24)), GraphicsUnit.Pixel)
                                CanvasGr.Dispose()
                                myMat.Dispose()
                            End If

                            If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                                myMat2 = New Drawing2D.Matrix
                                myMat2.RotateAt(90, New Point(ch_Item1_1_x(j, i), ch_Item1_1_y(j, i)))
                                CanvasGr2 = Graphics.FromImage(CanvasWork)
                                CanvasGr2.Transform = myMat2
                                CanvasGr2.DrawImage(PicItem0_0.Image, New Rectangle(New Point(ch_Item1_1_x(j, i) - 24, ch_Item1_1_y(j, i) - 12), New Size(48, 24)), New Rectangle(New Point(0, 0), New Size(48, 24)), GraphicsUnit.Pixel)
                                CanvasGr2.Dispose()
                                myMat2.Dispose()
                            End If
                        End If
                    Next i
                Next j
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stage 1 schedule. Each line fires only on the call where m_GameTime equals its value, so a
    ''' tick the clock skips never places that enemy, and the textual order does not matter: the
    ''' 1200 calls for 20 and 24 follow the 1250 call for 16. Some ticks place several enemies, such
    ''' as 1200, which calls PutTeki1_1p for 12, 15, 20 and 24.
    ''' </summary>
    Private Sub Put_GameNo01()
        If m_Back_No = 1 Then
            ' (B270 - 30) / 2 + WG is the shared horizontal base that the offsets shift left or
            ' right. With B270 = 270 and WG = 0, for example, the base is 120, so the 600 call
            ' uses x = 120 and the 640 call x = 30.
            If m_GameTime = 600 Then : PutTeki1_1p(0, (B270 - 30) / 2 + WG, -300, 4, 4) : End If
            If m_GameTime = 640 Then : PutTeki1_1p(1, (B270 - 30) / 2 + WG - 90, -300, 4, 4) : End If
            If m_GameTime = 680 Then : PutTeki1_1p(2, (B270 - 30) / 2 + WG + 90, -300, 4, 4) : End If
            If m_GameTime = 720 Then : PutTeki1_1p(3, (B270 - 30) / 2 + WG + 45, -300, 5, 5) : End If

            If m_GameTime = 800 Then : PutTeki1_1p(4, (B270 - 30) / 2 + WG, -300, 4, 4) : End If
            If m_GameTime = 850 Then : PutTeki1_1p(5, (B270 - 30) / 2 + WG - 100, -300, 4, 4) : End If
            If m_GameTime = 860 Then : PutTeki1_1p(6, (B270 - 30) / 2 + WG + 100, -300, 4, 4) : End If
            If m_GameTime = 900 Then : PutTeki1_1p(7, (B270 - 30) / 2 + WG - 150, -300, 4, 4) : End If
            If m_GameTime = 910 Then : PutTeki1_1p(8, (B270 - 30) / 2 + WG + 150, -300, 4, 4) : End If
            If m_GameTime = 950 Then : PutTeki1_1p(9, (B270 - 30) / 2 + WG, -300, 4, 4) : End If

            ' These six use y = 300 instead of a negative value and offsets of -380 and +380 from
            ' the base, three per side at 1100, 1150 and 1200.
            If m_GameTime = 1100 Then : PutTeki1_1p(10, (B270 - 30) / 2 - 380 + WG, 300, 4, 4) : End If
            If m_GameTime = 1150 Then : PutTeki1_1p(11, (B270 - 30) / 2 - 380 + WG, 300, 4, 4) : End If
            If m_GameTime = 1200 Then : PutTeki1_1p(12, (B270 - 30) / 2 - 380 + WG, 300, 4, 4) : End If
            If m_GameTime = 1100 Then : PutTeki1_1p(13, (B270 - 30) / 2 + 380 + WG, 300, 4, 4) : End If
            If m_GameTime = 1150 Then : PutTeki1_1p(14, (B270 - 30) / 2 + 380 + WG, 300, 4, 4) : End If
            If m_GameTime = 1200 Then : PutTeki1_1p(15, (B270 - 30) / 2 + 380 + WG, 300, 4, 4) : End If

            If m_GameTime = 1250 Then : PutTeki1_1p(16, (B270 - 30) / 2 + WG, -300, 3, 3) : End If
            If m_GameTime = 1200 Then : PutTeki1_1p(20, (B270 - 30) / 2 + WG - 221, -270, 3, 3) : End If
            If m_GameTime = 1200 Then : PutTeki1_1p(24, (B270 - 30) / 2 + WG + 221, -270, 3, 3) : End If

            If m_GameTime = 1450 Then : PutTeki1_1p(17, (B270 - 30) / 2 + WG + 60, -300, 3, 3) : End If
            If m_GameTime = 1400 Then : PutTeki1_1p(21, (B270 - 30) / 2 + WG - 221, -270, 3, 3) : End If
            If m_GameTime = 1400 Then : PutTeki1_1p(25, (B270 - 30) / 2 + WG + 221, -270, 3, 3) : End If

            If m_GameTime = 1650 Then : PutTeki1_1p(18, (B270 - 30) / 2 + WG - 60, -300, 3, 3) : End If
            If m_GameTime = 1600 Then : PutTeki1_1p(22, (B270 - 30) / 2 + WG - 221, -270, 3, 3) : End If
            If m_GameTime = 1600 Then : PutTeki1_1p(26, (B270 - 30) / 2 + WG + 221, -270, 3, 3) : End If

            If m_GameTime = 1850 Then : PutTeki1_1p(19, (B270 - 30) / 2 + WG, -300, 3, 3) : End If
            If m_GameTime = 1800 Then : PutTeki1_1p(23, (B270 - 30) / 2 + WG - 221, -270, 3, 3) : End If
            If m_GameTime = 1800 Then : PutTeki1_1p(27, (B270 - 30) / 2 + WG + 221, -270, 3, 3) : End If

            ' From 1900 the waves start further up, at y = -500 and -414, instead of -300 and
            ' -270.
            If m_GameTime = 1900 Then : PutTeki1_1p(28, (B270 - 30) / 2 + WG, -500, 4, 4) : End If
            If m_GameTime = 1950 Then : PutTeki1_1p(29, (B270 - 30) / 2 + WG - 100, -500, 4, 4) : End If
            If m_GameTime = 1960 Then : PutTeki1_1p(30, (B270 - 30) / 2 + WG + 100, -500, 4, 4) : End If
            If m_GameTime = 2000 Then : PutTeki1_1p(31, (B270 - 30) / 2 + WG - 150, -500, 4, 4) : End If
            If m_GameTime = 2010 Then : PutTeki1_1p(32, (B270 - 30) / 2 + WG + 150, -500, 4, 4) : End If
            If m_GameTime = 2050 Then : PutTeki1_1p(33, (B270 - 30) / 2 + WG, -500, 4, 4) : End If

            If m_GameTime = 2240 Then : PutTeki1_1p(34, (B270 - 30) / 2 + WG, -500, 3, 3) : End If
            If m_GameTime = 2230 Then : PutTeki1_1p(37, (B270 - 30) / 2 + WG - 221, -414, 3, 3) : End If
            If m_GameTime = 2230 Then : PutTeki1_1p(40, (B270 - 30) / 2 + WG + 221, -414, 3, 3) : End If

            If m_GameTime = 2440 Then : PutTeki1_1p(35, (B270 - 30) / 2 + WG, -500, 3, 3) : End If
            If m_GameTime = 2430 Then : PutTeki1_1p(38, (B270 - 30) / 2 + WG - 221, -414, 3, 3) : End If
            If m_GameTime = 2430 Then : PutTeki1_1p(41, (B270 - 30) / 2 + WG + 221, -414, 3, 3) : End If

            If m_GameTime = 2640 Then : PutTeki1_1p(36, (B270 - 30) / 2 + WG, -500, 3, 3) : End If
            If m_GameTime = 2630 Then : PutTeki1_1p(39, (B270 - 30) / 2 + WG - 221, -414, 3, 3) : End If
            If m_GameTime = 2630 Then : PutTeki1_1p(42, (B270 - 30) / 2 + WG + 221, -414, 3, 3) : End If

            If m_GameTime = 2830 Then : PutTeki1_1p(43, (B270 - 30) / 2 + WG + 60, -500, 3, 3) : End If
            If m_GameTime = 3030 Then : PutTeki1_1p(44, (B270 - 30) / 2 + WG + 60 - 180, -500, 3, 3) : End If
            If m_GameTime = 3030 Then : PutTeki1_1p(45, (B270 - 30) / 2 + WG + 60 + 180, -500, 3, 3) : End If

            If m_GameTime = 3230 Then : PutTeki1_1p(46, (B270 - 30) / 2 + WG + 10, -500, 3, 3) : End If
            If m_GameTime = 3430 Then : PutTeki1_1p(47, (B270 - 30) / 2 + WG + 60, -500, 3, 3) : End If

            ' Slot 56 at 3460 is the last placement of stage 1.
            If m_GameTime = 3460 Then : PutTeki1_1p(56, (B270 - 30) / 2 + WG + 30, -300, 2, 2) : End If
        End If
    End Sub

    ''' <summary>
    ''' Stage 2 schedule, with the same exact-tick rule as Put_GameNo01, followed by the boss
    ''' shortcut.
    ''' </summary>
    Private Sub Put_GameNo02()
        If m_Back_No = 2 Then
            If m_GameTime = 600 Then : PutTeki1_1p(0, (B270 - 30) / 2 + WG, -300, 4, 4) : End If
            If m_GameTime = 640 Then : PutTeki1_1p(1, (B270 - 30) / 2 + WG - 90, -300, 4, 4) : End If
            If m_GameTime = 680 Then : PutTeki1_1p(2, (B270 - 30) / 2 + WG + 90, -300, 4, 4) : End If
            If m_GameTime = 720 Then : PutTeki1_1p(3, (B270 - 30) / 2 + WG + 45, -300, 5, 5) : End If

            If m_GameTime = 800 Then : PutTeki1_1p(4, (B270 - 30) / 2 + WG - 100, -300, 4, 4) : End If
            If m_GameTime = 840 Then : PutTeki1_1p(5, (B270 - 30) / 2 + WG - 100 - 90, -300, 4, 4) : End If
            If m_GameTime = 880 Then : PutTeki1_1p(6, (B270 - 30) / 2 + WG - 100 + 90, -300, 4, 4) : End If
            If m_GameTime = 920 Then : PutTeki1_1p(7, (B270 - 30) / 2 + WG - 100 + 45, -300, 5, 5) : End If

            If m_GameTime = 1100 Then : PutTeki1_1p(10, (B270 - 30) / 2 - 380 + WG, 300, 4, 4) : End If
            If m_GameTime = 1150 Then : PutTeki1_1p(11, (B270 - 30) / 2 - 380 + WG, 300, 4, 4) : End If
            If m_GameTime = 1200 Then : PutTeki1_1p(12, (B270 - 30) / 2 - 380 + WG, 300, 4, 4) : End If
            If m_GameTime = 1100 Then : PutTeki1_1p(13, (B270 - 30) / 2 + 380 + WG, 300, 4, 4) : End If
            If m_GameTime = 1150 Then : PutTeki1_1p(14, (B270 - 30) / 2 + 380 + WG, 300, 4, 4) : End If
            If m_GameTime = 1200 Then : PutTeki1_1p(15, (B270 - 30) / 2 + 380 + WG, 300, 4, 4) : End If

            If m_GameTime = 1200 Then : PutTeki1_1p(16, (B270 - 30) / 2 + WG, -300, 4, 4) : End If
            If m_GameTime = 1350 Then : PutTeki1_1p(17, (B270 - 30) / 2 + WG - 110, -300, 4, 4) : End If
            If m_GameTime = 1500 Then : PutTeki1_1p(18, (B270 - 30) / 2 + WG + 100, -300, 4, 4) : End If
            If m_GameTime = 1650 Then : PutTeki1_1p(19, (B270 - 30) / 2 + WG, -300, 4, 4) : End If

            ' Colon-separated calls place a mirrored pair on the same tick, one 221 left of the
            ' base and one 221 right of it.
            If m_GameTime = 1700 Then : PutTeki1_1p(20, (B270 - 30) / 2 + WG - 221, -270, 3, 3) : PutTeki1_1p(24, (B270 - 30) / 2 + WG + 221, -270, 3, 3) : End If
            If m_GameTime = 1750 Then : PutTeki1_1p(21, (B270 - 30) / 2 + WG - 221, -270, 3, 3) : PutTeki1_1p(25, (B270 - 30) / 2 + WG + 221, -270, 3, 3) : End If
            If m_GameTime = 1800 Then : PutTeki1_1p(22, (B270 - 30) / 2 + WG - 221, -270, 3, 3) : PutTeki1_1p(26, (B270 - 30) / 2 + WG + 221, -270, 3, 3) : End If
            If m_GameTime = 1850 Then : PutTeki1_1p(23, (B270 - 30) / 2 + WG - 221, -270, 3, 3) : PutTeki1_1p(27, (B270 - 30) / 2 + WG + 221, -270, 3, 3) : End If

            If m_GameTime = 1900 Then : PutTeki1_1p(28, (B270 - 30) / 2 + WG, -270, 3, 3) : End If
            If m_GameTime = 2050 Then : PutTeki1_1p(29, (B270 - 30) / 2 + WG - 100, -270, 3, 3) : End If
            If m_GameTime = 2200 Then : PutTeki1_1p(30, (B270 - 30) / 2 + WG + 100, -270, 3, 3) : End If
            If m_GameTime = 2350 Then : PutTeki1_1p(31, (B270 - 30) / 2 + WG - 160, -270, 3, 3) : End If
            If m_GameTime = 2350 Then : PutTeki1_1p(32, (B270 - 30) / 2 + WG + 160, -270, 3, 3) : End If
            If m_GameTime = 2500 Then : PutTeki1_1p(33, (B270 - 30) / 2 + WG, -270, 3, 3) : End If

            If m_GameTime = 2600 Then : PutTeki1_1p(34, (B270 - 30) / 2 + WG - 221, -270, 3, 3) : End If
            If m_GameTime = 2600 Then : PutTeki1_1p(37, (B270 - 30) / 2 + WG + 221, -270, 3, 3) : End If
            If m_GameTime = 2650 Then : PutTeki1_1p(40, (B270 - 30) / 2 + WG, -300, 3, 3) : End If
            If m_GameTime = 2750 Then : PutTeki1_1p(35, (B270 - 30) / 2 + WG - 221, -270, 3, 3) : End If
            If m_GameTime = 2750 Then : PutTeki1_1p(38, (B270 - 30) / 2 + WG + 221, -270, 3, 3) : End If
            If m_GameTime = 2800 Then : PutTeki1_1p(41, (B270 - 30) / 2 + WG, -300, 3, 3) : End If
            If m_GameTime = 2900 Then : PutTeki1_1p(36, (B270 - 30) / 2 + WG - 221, -270, 3, 3) : End If
            If m_GameTime = 2900 Then : PutTeki1_1p(39, (B270 - 30) / 2 + WG + 221, -270, 3, 3) : End If
            If m_GameTime = 2950 Then : PutTeki1_1p(42, (B270 - 30) / 2 + WG, -300, 3, 3) : End If

            If m_GameTime = 3150 Then : PutTeki1_1p(43, (B270 - 30) / 2 + WG, -300, 3, 3) : End If
            If m_GameTime = 3300 Then : PutTeki1_1p(44, (B270 - 30) / 2 + WG - 230, -300, 3, 3) : PutTeki1_1p(45, (B270 - 30) / 2 + WG + 230, -300, 3, 3) : End If
            If m_GameTime = 3450 Then : PutTeki1_1p(46, (B270 - 30) / 2 + WG, -300, 3, 3) : End If

            If m_GameTime = 3460 Then : PutTeki1_1p(56, (B270 - 30) / 2 + WG + 30, -300, 2, 2) : End If

            ' With m_Boss_Game_On = 1 the clock jumps from 212 to 3455, skipping every wave above,
            ' including slot 46 at 3450. The jump comes after all the checks, so this call still
            ' tested 212; if the clock then advances by one per call, slot 56 is placed five calls
            ' later, at 3460.
            If m_Boss_Game_On = 1 Then
                If m_GameTime = 212 Then : m_GameTime = 3455 : End If
            End If
        End If
    End Sub

End Class
