' Keeps pools of moving shots in parallel two-dimensional arrays, where the first index is the
' emitting enemy slot and the second is the shot slot within that emitter, and the stage number
' m_Back_No decides which emitters and sprites apply. The Init routines park every slot inactive;
' on each call a Set routine bumps the emitter's counter and its SetPtn helper calls Put on
' counter matches to give slots a start point, speed and heading. The Move routines step active
' shots along their heading, retire those that leave the play area and raise the player's
' explosion flag on contact, and the Draw routines paint each active shot rotated to its heading.
' Put only acts on inactive slots, so a shot still in flight is never restarted.
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the active shots of the V2 pool onto CanvasWork: stage 1 scans emitters 43 to 47 with
    ''' a 42×42 sprite, stage 5 scans only emitter 56 with a 90×78 sprite, and other stages draw
    ''' nothing.
    ''' </summary>
    Private Sub DrawTeki1_1_C_V2_Val2_0_0(ByVal CanvasWork As Bitmap)
        Dim x As Integer
        Dim y As Integer

        If m_Back_No = 1 Then
            x = 43
            y = 0

            Do
                y = 0
                Do

                    If ch_Teki1_1_C_V2_Val2_0_0_active(x, y) = 1 Then
                        Dim Matrix1 As New Matrix
                        ' The heading dr is in radians; converting it to degrees and subtracting
                        ' 90 means a heading straight down (90°) draws the sprite unrotated, while
                        ' 98° turns it 8°. CInt rounds to whole degrees, and pivoting on the
                        ' shot's own point turns the sprite in place.
                        Matrix1.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(x, y) * 180 / PI), New Point(ch_Teki1_1_C_V2_Val2_0_0_x(x, y), ch_Teki1_1_C_V2_Val2_0_0_y(x, y)))
                        ' A new Graphics per shot starts from an identity transform, so one shot's
                        ' rotation never carries into the next; both it and the Matrix are
                        ' disposed before the next slot.
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = Matrix1

                        If x >= 43 And x <= 47 Then
                            ' Offsetting by half the 42-pixel size centres the sprite on the
                            ' shot's point, e.g. a shot at (300, 200) fills (279, 179) to (321,
                            ' 221).
                            g.DrawImage(PicSt1_Bzak1_3_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val2_0_0_x(x, y) - 21, ch_Teki1_1_C_V2_Val2_0_0_y(x, y) - 21), New Size(42, 42)), New Rectangle(New Point(0, 0), New Size(42, 42)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        Matrix1.Dispose()
                    End If
                    y = y + 1
                Loop Until y > 39
                x = x + 1
            Loop Until x > 47
        End If

        ' Stage 5 draws only emitter 56, over the same 40 shot slots.
        If m_Back_No = 5 Then
            x = 56
            y = 0

            Do
                y = 0
                Do

                    If ch_Teki1_1_C_V2_Val2_0_0_active(x, y) = 1 Then
                        Dim Matrix1 As New Matrix
                        Matrix1.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(x, y) * 180 / PI), New Point(ch_Teki1_1_C_V2_Val2_0_0_x(x, y), ch_Teki1_1_C_V2_Val2_0_0_y(x, y)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = Matrix1

                        ' The -45 and -39 offsets are half of the 90×78 source, centring the
                        ' larger sprite on the shot's point.
                        g.DrawImage(PicBoss05_Val03.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val2_0_0_x(x, y) - 45, ch_Teki1_1_C_V2_Val2_0_0_y(x, y) - 39), New Size(90, 78)), New Rectangle(New Point(0, 0), New Size(90, 78)), GraphicsUnit.Pixel)
                        g.Dispose()
                        Matrix1.Dispose()

                    End If
                    y = y + 1
                Loop Until y > 39
                x = x + 1
            Loop Until x > 56
        End If

    End Sub

    ''' <summary>
    ''' Resets every V3 slot, emitters 0 to 64 and shots 0 to 59, to inactive with zero speed and
    ''' heading at x = B270 + 2550, y = (B480 - 10) / 2, and clears each emitter's counter so its
    ''' firing pattern restarts from the beginning.
    ''' </summary>
    Private Sub InitTeki1_1_C_V3_Val0_0_0()
        Dim x As Integer
        Dim y As Integer

        x = 0
        Do
            y = 0
            Do

                ch_Teki1_1_C_V3_Val0_0_0_x(x, y) = B270 + 2550
                ch_Teki1_1_C_V3_Val0_0_0_y(x, y) = (B480 - 10) / 2
                ch_Teki1_1_C_V3_Val0_0_0_dx(x, y) = 0
                ch_Teki1_1_C_V3_Val0_0_0_dy(x, y) = 0
                ch_Teki1_1_C_V3_Val0_0_0_dr(x, y) = 0
                ch_Teki1_1_C_V3_Val0_0_0_drt(x, y) = 0 '描画type

                ch_Teki1_1_C_V3_Val0_0_0_acnt(x, y) = 0 'ptn0

                ch_Teki1_1_C_V3_Val0_0_0_stf(x, y) = 0
                ch_Teki1_1_C_V3_Val0_0_0_bonbon(x, y) = 0
                ch_Teki1_1_C_V3_Val0_0_0_bonbon_cnt(x, y) = 0
                ch_Teki1_1_C_V3_Val0_0_0_active(x, y) = 0

                y = y + 1
            Loop Until y > 59
            ch_Teki1_1_C_V3_Val0_0_0_cnt(x) = 0 'ptn0

            x = x + 1
        Loop Until x > 64 'ptn0

    End Sub

    ''' <summary>
    ''' Starts V3 shot Kazu1 of emitter Kazu0 if it is not already in flight. For stage 1 emitter 56
    ''' it starts 15 pixels right of and 185 below the emitter's position, with the heading chosen
    ''' by 20-slot group: 0 to 19 straight down, 20 to 39 at 98°, 40 to 59 at 82°, a three-way
    ''' spread 8° either side.
    ''' </summary>
    Private Sub PutTeki1_1_C_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_C_V3_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ch_Teki1_1_C_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                        ch_Teki1_1_C_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 170
                        If Kazu1 >= 0 And Kazu1 <= 19 Then
                            ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = 90 * PI / 180
                        End If
                        If Kazu1 >= 20 And Kazu1 <= 39 Then
                            ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = 98 * PI / 180
                        End If
                        If Kazu1 >= 40 And Kazu1 <= 59 Then
                            ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = 82 * PI / 180
                        End If
                    End If
                End If
            End If

            ' Speed 9 applies on both axes; Move scales it by the cosine and sine of the heading,
            ' so at 98° a shot moves about 1.25 pixels left and 8.91 down per call.
            ch_Teki1_1_C_V3_Val0_0_0_dx(Kazu0, Kazu1) = 9
            ch_Teki1_1_C_V3_Val0_0_0_dy(Kazu0, Kazu1) = 9

            ch_Teki1_1_C_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0 '描画type

            ch_Teki1_1_C_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0 'ptn0

            ch_Teki1_1_C_V3_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting active last marks the slot as in flight, which blocks further Put calls on
            ' it and lets Move and Draw pick it up.
            ch_Teki1_1_C_V3_Val0_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Fires shot i when the emitter's counter equals i + 3i, that is 4 × i; for example, i = 3
    ''' fires at count 12.
    ''' </summary>
    Private Sub SetPtn1Teki1_1_C_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V3_Val0_0_0_cnt(Kazu0) = i + 3 * i Then

            PutTeki1_1_C_V3_Val0_0_0(Kazu0, i)

        End If

    End Sub

    ''' <summary>
    ''' When the counter equals 5 × i, fires one shot from each of the three heading groups (slots
    ''' i, i + 20 and i + 40), so the whole spread leaves at once; with i up to 19 the highest slot
    ''' is 59, the array's last.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_C_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V3_Val0_0_0_cnt(Kazu0) = 5 * i Then

            PutTeki1_1_C_V3_Val0_0_0(Kazu0, i)
            PutTeki1_1_C_V3_Val0_0_0(Kazu0, i + 20)
            PutTeki1_1_C_V3_Val0_0_0(Kazu0, i + 40)

        End If

    End Sub

    ''' <summary>
    ''' Advances emitter Kazu0's V3 counter on each call and, for stage 1 emitter 56, tests all 20
    ''' spread indices against it.
    ''' </summary>
    Private Sub SetTeki1_1_C_V3_Val0_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer

        ' The increment comes before the tests, so after a reset to 0 the first value tested is 1.
        ch_Teki1_1_C_V3_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then
            If Kazu0 = 56 Then
                i = 0

                Do
                    SetPtn5Teki1_1_C_V3_Val0_0_0(Kazu0, i)
                    i = i + 1
                Loop Until i > 19
                ' The reset follows the tests, so count 95 still matches i = 19 before wrapping.
                ' Counts 5, 10, … 95 fire spreads for i = 1 to 19, one every five calls, and the
                ' cycle lasts 95 calls.
                If ch_Teki1_1_C_V3_Val0_0_0_cnt(Kazu0) >= 76 + 19 Then  'ユニークな射出タイミングになる数字と異なる数字
                    ch_Teki1_1_C_V3_Val0_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Steps every active V3 shot across all 65 emitters and 60 slots, retires it once it leaves
    ''' the play area and tests it against the player.
    ''' </summary>
    Private Sub MoveTeki1_1_C_V3_Val0_0_0()
        Dim x As Integer
        Dim y As Integer

        x = 0
        Do
            y = 0
            Do
                If ch_Teki1_1_C_V3_Val0_0_0_active(x, y) = 1 Then '有効な場合

                    ' The step is speed times the cosine and sine of the heading in radians; since
                    ' screen y grows downward, 90° moves straight down and 270° straight up.
                    ch_Teki1_1_C_V3_Val0_0_0_x(x, y) += ch_Teki1_1_C_V3_Val0_0_0_dx(x, y) * Cos(ch_Teki1_1_C_V3_Val0_0_0_dr(x, y))
                    ch_Teki1_1_C_V3_Val0_0_0_y(x, y) += ch_Teki1_1_C_V3_Val0_0_0_dy(x, y) * Sin(ch_Teki1_1_C_V3_Val0_0_0_dr(x, y))

                    '画面外に出たか？
                    If ch_Teki1_1_C_V3_Val0_0_0_x(x, y) <= -1 * 130 + WG Or ch_Teki1_1_C_V3_Val0_0_0_x(x, y) >= B270 + WG + 130 Or ch_Teki1_1_C_V3_Val0_0_0_y(x, y) <= -1 * 60 Or ch_Teki1_1_C_V3_Val0_0_0_y(x, y) >= B480 + 60 Then
                        ' Retiring restores the same parked point and zero speed that Init uses,
                        ' and clearing active frees the slot for the next Put.
                        ch_Teki1_1_C_V3_Val0_0_0_x(x, y) = B270 + 2550
                        ch_Teki1_1_C_V3_Val0_0_0_y(x, y) = (B480 - 10) / 2
                        ch_Teki1_1_C_V3_Val0_0_0_dx(x, y) = 0
                        ch_Teki1_1_C_V3_Val0_0_0_dy(x, y) = 0
                        ch_Teki1_1_C_V3_Val0_0_0_active(x, y) = 0
                    End If

                    ' Only shots with a positive x are tested against the player.
                    If ch_Teki1_1_C_V3_Val0_0_0_x(x, y) > 0 Then

                        '自機にぶつかっていないか？
                        If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                            ' The hit box spans (Px + 20, Py + 30) to (Px + 50, Py + 70), a 30×40
                            ' area relative to the player's position. The test uses only the
                            ' shot's point, so sprite size plays no part, and it runs while the
                            ' player is active or not yet exploding.
                            If ch_Teki1_1_C_V3_Val0_0_0_x(x, y) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V3_Val0_0_0_x(x, y) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_V3_Val0_0_0_y(x, y) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V3_Val0_0_0_y(x, y) <= ch_Jiki1_1_Py + 70 Then
                                    '自機爆発
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If

                    End If

                End If
                y = y + 1
            Loop Until y > 59
            x = x + 1
        Loop Until x > 64

    End Sub

    ''' <summary>
    ''' Draws only emitter 56's 60 V3 slots, and only on stage 1, with a 14×34 sprite centred by the
    ''' -7 and -17 offsets and rotated to the heading as in the V2 draw.
    ''' </summary>
    Private Sub DrawTeki1_1_C_V3_Val0_0_0(ByVal CanvasWork As Bitmap)
        Dim x As Integer
        Dim y As Integer

        If m_Back_No = 1 Then
            x = 56
            y = 0

            Do
                y = 0
                Do

                    If ch_Teki1_1_C_V3_Val0_0_0_active(x, y) = 1 Then
                        Dim Matrix1 As New Matrix
                        Matrix1.RotateAt(CInt(-90 + ch_Teki1_1_C_V3_Val0_0_0_dr(x, y) * 180 / PI), New Point(ch_Teki1_1_C_V3_Val0_0_0_x(x, y), ch_Teki1_1_C_V3_Val0_0_0_y(x, y)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = Matrix1

                        g.DrawImage(PicBoss01_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V3_Val0_0_0_x(x, y) - 7, ch_Teki1_1_C_V3_Val0_0_0_y(x, y) - 17), New Size(14, 34)), New Rectangle(New Point(0, 0), New Size(14, 34)), GraphicsUnit.Pixel)
                        g.Dispose()
                        Matrix1.Dispose()

                    End If
                    y = y + 1
                Loop Until y > 59
                x = x + 1
            Loop Until x > 56
        End If

    End Sub

    ''' <summary>
    ''' Same reset as the V3 pool but over 100 shot slots per emitter, one for each slot of the five
    ''' 20-slot heading groups Put uses.
    ''' </summary>
    Private Sub InitTeki1_1_C_V5_Val0_0_0()
        Dim x As Integer
        Dim y As Integer

        x = 0
        Do
            y = 0
            Do

                ch_Teki1_1_C_V5_Val0_0_0_x(x, y) = B270 + 2550
                ch_Teki1_1_C_V5_Val0_0_0_y(x, y) = (B480 - 10) / 2
                ch_Teki1_1_C_V5_Val0_0_0_dx(x, y) = 0
                ch_Teki1_1_C_V5_Val0_0_0_dy(x, y) = 0
                ch_Teki1_1_C_V5_Val0_0_0_dr(x, y) = 0
                ch_Teki1_1_C_V5_Val0_0_0_drt(x, y) = 0 '描画type

                ch_Teki1_1_C_V5_Val0_0_0_acnt(x, y) = 0 'ptn0

                ch_Teki1_1_C_V5_Val0_0_0_stf(x, y) = 0
                ch_Teki1_1_C_V5_Val0_0_0_bonbon(x, y) = 0
                ch_Teki1_1_C_V5_Val0_0_0_bonbon_cnt(x, y) = 0
                ch_Teki1_1_C_V5_Val0_0_0_active(x, y) = 0

                y = y + 1
            Loop Until y > 99
            ch_Teki1_1_C_V5_Val0_0_0_cnt(x) = 0 'ptn0

            x = x + 1
        Loop Until x > 64 'ptn0

    End Sub

    ''' <summary>
    ''' For stage 1 emitter 56, starts an inactive V5 shot 15 pixels right of and 165 above the
    ''' emitter. Headings by 20-slot group are 270°, 262°, 278°, 254° and 286°, a five-way fan in 8°
    ''' steps around straight up; at 262° a shot moves about 1.25 pixels left and 8.91 up per call.
    ''' </summary>
    Private Sub PutTeki1_1_C_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_C_V5_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                        ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165
                        ' Unlike the V3 pool, speed is assigned only inside the stage and emitter
                        ' check.
                        ch_Teki1_1_C_V5_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V5_Val0_0_0_dy(Kazu0, Kazu1) = 9

                        If Kazu1 >= 0 And Kazu1 <= 19 Then
                            ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = 270 * PI / 180
                        End If
                        If Kazu1 >= 20 And Kazu1 <= 39 Then
                            ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = 262 * PI / 180
                        End If
                        If Kazu1 >= 40 And Kazu1 <= 59 Then
                            ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = 278 * PI / 180
                        End If
                        If Kazu1 >= 60 And Kazu1 <= 79 Then
                            ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = 254 * PI / 180
                        End If
                        If Kazu1 >= 80 And Kazu1 <= 99 Then
                            ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = 286 * PI / 180
                        End If
                    End If
                End If
            End If

            ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0 '描画type

            ch_Teki1_1_C_V5_Val0_0_0_acnt(Kazu0, Kazu1) = 0 'ptn0

            ch_Teki1_1_C_V5_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V5_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V5_Val0_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    Private Sub SetPtn1Teki1_1_C_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) = i + 3 * i Then

            PutTeki1_1_C_V5_Val0_0_0(Kazu0, i)

        End If

    End Sub

    ''' <summary>
    ''' When the counter equals 5 × i, fires one slot from each of the five heading groups; i = 19
    ''' reaches slot 99, the last slot Init clears.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_C_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) = 5 * i Then

            PutTeki1_1_C_V5_Val0_0_0(Kazu0, i)
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, i + 20)
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, i + 40)
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, i + 60)
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, i + 80)

        End If

    End Sub

    ''' <summary>
    ''' Runs the same 95-call cycle as the V3 counter, firing a five-way fan for i = 1 to 19 at
    ''' counts 5 to 95; the counter is separate from the V3 one.
    ''' </summary>
    Private Sub SetTeki1_1_C_V5_Val0_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer

        ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then
            If Kazu0 = 56 Then
                i = 0

                Do
                    SetPtn5Teki1_1_C_V5_Val0_0_0(Kazu0, i)
                    i = i + 1
                Loop Until i > 19
                If ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) >= 76 + 19 Then  'ユニークな射出タイミングになる数字と異なる数字
                    ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Same stepping, retirement and hit test as the V3 move, over 100 slots per emitter.
    ''' </summary>
    Private Sub MoveTeki1_1_C_V5_Val0_0_0()
        Dim x As Integer
        Dim y As Integer

        x = 0
        Do
            y = 0
            Do
                If ch_Teki1_1_C_V5_Val0_0_0_active(x, y) = 1 Then '有効な場合

                    ch_Teki1_1_C_V5_Val0_0_0_x(x, y) += ch_Teki1_1_C_V5_Val0_0_0_dx(x, y) * Cos(ch_Teki1_1_C_V5_Val0_0_0_dr(x, y))
                    ch_Teki1_1_C_V5_Val0_0_0_y(x, y) += ch_Teki1_1_C_V5_Val0_0_0_dy(x, y) * Sin(ch_Teki1_1_C_V5_Val0_0_0_dr(x, y))

                    '画面外に出たか？
                    If ch_Teki1_1_C_V5_Val0_0_0_x(x, y) <= -1 * 130 + WG Or ch_Teki1_1_C_V5_Val0_0_0_x(x, y) >= B270 + WG + 130 Or ch_Teki1_1_C_V5_Val0_0_0_y(x, y) <= -1 * 60 Or ch_Teki1_1_C_V5_Val0_0_0_y(x, y) >= B480 + 60 Then
                        ch_Teki1_1_C_V5_Val0_0_0_x(x, y) = B270 + 2550
                        ch_Teki1_1_C_V5_Val0_0_0_y(x, y) = (B480 - 10) / 2
                        ch_Teki1_1_C_V5_Val0_0_0_dx(x, y) = 0
                        ch_Teki1_1_C_V5_Val0_0_0_dy(x, y) = 0
                        ch_Teki1_1_C_V5_Val0_0_0_active(x, y) = 0
                    End If

                    If ch_Teki1_1_C_V5_Val0_0_0_x(x, y) > 0 Then

                        '自機にぶつかっていないか？
                        If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                            If ch_Teki1_1_C_V5_Val0_0_0_x(x, y) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V5_Val0_0_0_x(x, y) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_V5_Val0_0_0_y(x, y) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V5_Val0_0_0_y(x, y) <= ch_Jiki1_1_Py + 70 Then
                                    '自機爆発
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If

                    End If

                End If
                y = y + 1
            Loop Until y > 99
            x = x + 1
        Loop Until x > 64

    End Sub

    ''' <summary>
    ''' Draws only emitter 56 on stage 1 with a 20×44 sprite centred on the shot; at heading 270°
    ''' the rotation is 180°, so the sprite is drawn upside down relative to a downward shot.
    ''' </summary>
    Private Sub DrawTeki1_1_C_V5_Val0_0_0(ByVal CanvasWork As Bitmap)
        Dim x As Integer
        Dim y As Integer

        If m_Back_No = 1 Then
            x = 56
            y = 0

            Do
                y = 0
                Do

                    If ch_Teki1_1_C_V5_Val0_0_0_active(x, y) = 1 Then
                        Dim Matrix1 As New Matrix
                        Matrix1.RotateAt(CInt(-90 + ch_Teki1_1_C_V5_Val0_0_0_dr(x, y) * 180 / PI), New Point(ch_Teki1_1_C_V5_Val0_0_0_x(x, y), ch_Teki1_1_C_V5_Val0_0_0_y(x, y)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = Matrix1

                        g.DrawImage(PicBoss01_Val07.Image, New Rectangle(New Point(ch_Teki1_1_C_V5_Val0_0_0_x(x, y) - 10, ch_Teki1_1_C_V5_Val0_0_0_y(x, y) - 22), New Size(20, 44)), New Rectangle(New Point(0, 0), New Size(20, 44)), GraphicsUnit.Pixel)
                        g.Dispose()
                        Matrix1.Dispose()

                    End If
                    y = y + 1
                Loop Until y > 99
                x = x + 1
            Loop Until x > 56
        End If

    End Sub

    ''' <summary>
    ''' Resets the CLR_V6 pool, 65 emitters by 120 slots, to the same parked, inactive state as the
    ''' other pools.
    ''' </summary>
    Private Sub InitTeki1_1_CLR_V6_Val0_0_0()
        Dim x As Integer
        Dim y As Integer

        x = 0
        Do
            y = 0
            Do

                ch_Teki1_1_CLR_V6_Val0_0_0_x(x, y) = B270 + 2550
                ch_Teki1_1_CLR_V6_Val0_0_0_y(x, y) = (B480 - 10) / 2
                ch_Teki1_1_CLR_V6_Val0_0_0_dx(x, y) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_dy(x, y) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_dr(x, y) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_drt(x, y) = 0 '描画type

                ch_Teki1_1_CLR_V6_Val0_0_0_acnt(x, y) = 0 'ptn0

                ch_Teki1_1_CLR_V6_Val0_0_0_stf(x, y) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_bonbon(x, y) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_bonbon_cnt(x, y) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_active(x, y) = 0

                y = y + 1
            Loop Until y > 119
            ch_Teki1_1_CLR_V6_Val0_0_0_cnt(x) = 0 'ptn0

            x = x + 1
        Loop Until x > 64 'ptn0

    End Sub

    ''' <summary>
    ''' Starts a CLR_V6 shot at one of two points beside the emitter, chosen by slot half: slots 0
    ''' to 59 use one point and 60 to 119 the other. Stages 2, 3 and 4 each place the pair at their
    ''' own offsets.
    ''' </summary>
    Private Sub PutTeki1_1_CLR_V6_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_CLR_V6_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 2 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' On stage 2, 15 - 86 and 15 + 86 give points 71 left and 101 right of the
                        ' emitter's x, both 184 below its y.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 86
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 349
                    End If

                    If Kazu1 >= 60 And Kazu1 <= 119 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 86
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 349
                    End If

                End If
            End If

            If m_Back_No = 3 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' Stage 3 swaps the sides: slots 0 to 59 start 152 right and slots 60 to
                        ' 119 start 122 left, both 141 below.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 137
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 306
                    End If

                    If Kazu1 >= 60 And Kazu1 <= 119 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 137
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 165 + 306
                    End If

                End If
            End If

            If m_Back_No = 4 Then
                If Kazu0 >= 28 And Kazu0 <= 31 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' For stage 4 emitters 28 to 31, the left point is Px - 122 less 0.8 ×
                        ' Rt1_2 and 2.7 × Rt1_3, and the right point is Px + 152 plus the same
                        ' amounts, so the pair spreads apart as those values grow; both are 62
                        ' above Py. With both values at 10 the points are Px - 157 and Px + 187.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 - 80 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 23
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 48 - 26 - 20 - 118 + 150
                    End If

                    If Kazu1 >= 60 And Kazu1 <= 119 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 + 80 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 137
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 48 - 26 - 20 - 118 + 150
                    End If

                End If

                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' Stage 4 emitter 56 uses points 167 right and 137 left of Px, both 94
                        ' below Py.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 152
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 269
                    End If

                    If Kazu1 >= 60 And Kazu1 <= 119 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 152
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 175 + 269
                    End If

                End If
            End If

            ' Speed 14 and the straight-down direction are set only when Kazu1 is between 0 and
            ' 199. Slots above that keep their earlier speed and direction.
            If Kazu1 >= 0 And Kazu1 <= 199 Then
                ch_Teki1_1_CLR_V6_Val0_0_0_dx(Kazu0, Kazu1) = 14
                ch_Teki1_1_CLR_V6_Val0_0_0_dy(Kazu0, Kazu1) = 14
            End If

            If Kazu1 >= 0 And Kazu1 <= 199 Then
                ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 90 * PI / 180
            End If

            ch_Teki1_1_CLR_V6_Val0_0_0_drt(Kazu0, Kazu1) = 0 '描画type

            ch_Teki1_1_CLR_V6_Val0_0_0_acnt(Kazu0, Kazu1) = 0 'ptn0

            ch_Teki1_1_CLR_V6_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_CLR_V6_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V6_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' As in the other pools, the slot is marked active last.
            ch_Teki1_1_CLR_V6_Val0_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' When the counter equals 5 × i, fires slots i, 20 + i and 40 + i, which share the first
    ''' point, and 60 + i, 80 + i and 100 + i, which share the second; since all take the same speed
    ''' and heading, each side's three shots start together on one point.
    ''' </summary>
    Private Sub SetPtn2Teki1_1_CLR_V6_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_CLR_V6_Val0_0_0(Kazu0, i)
            PutTeki1_1_CLR_V6_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_CLR_V6_Val0_0_0(Kazu0, 40 + i)
            PutTeki1_1_CLR_V6_Val0_0_0(Kazu0, 60 + i)
            PutTeki1_1_CLR_V6_Val0_0_0(Kazu0, 80 + i)
            PutTeki1_1_CLR_V6_Val0_0_0(Kazu0, 100 + i)
        End If
    End Sub

End Class
