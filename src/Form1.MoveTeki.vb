' Moves one enemy slot per call and then runs shared end-of-step checks, keeping all state in
' parallel Form1 arrays indexed by the slot number: position, step sizes, heading in degrees,
' phase counters and flags. For an active slot, the movement pattern is chosen from the stage
' number m_Back_No and the slot's index band. Most patterns work as a small state machine: a phase
' counter is advanced, the heading is nudged by a few degrees depending on which band the counter
' is in, and the position is stepped by a cosine/sine of that heading. After movement, exact
' game-time ticks can set the slot's BonBon flag, a slot leaving a wide bounding region is parked
' and deactivated, and a box test against the player's position sets both the slot's and the
' player's BonBon flags. The counters only progress through repeated calls, and every branch reads
' and writes the same shared fields, so the order of the blocks inside the method matters.
Partial Public Class Form1
    Inherits Form

    '-------------------------------------------------------------------------------
    '1-3
    '-------------------------------------------------------------------------------
    Private Sub MoveTeki1_1(ti1_1 As Integer)
        ' Entry gate for the whole update: a slot whose Active value is anything other than 1 is
        ' left untouched, including its counters, position and both collision flags. A slot
        ' deactivated by the bounds check near the end therefore stays frozen at its parked
        ' position on later calls.
        If ch_Teki1_1_Active(ti1_1) = 1 Then
            ' The BkfCt/BkfCnt oscillation runs only while the slot's y position lies between 30
            ' and B480 + 300 inclusive. That y is read before this call's movement. Outside that
            ' band both values keep their last state and resume from it when the slot comes back
            ' into the band.
            If ch_Teki1_1_Py(ti1_1) >= 30 And ch_Teki1_1_Py(ti1_1) <= B480 + 300 Then
                ' BkfCt is advanced first, so the phases tested below run from 1 to 20. Phases
                ' 1-10 add 1 to BkfCnt and phases 11-20 subtract 1, so over every 20 calls BkfCnt
                ' climbs by 10 and falls back to where it started. A negative BkfCt is never
                ' advanced and leaves BkfCnt unchanged.
                If ch_Teki1_1_BkfCt1_1(ti1_1) >= 0 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 20 Then
                    ch_Teki1_1_BkfCt1_1(ti1_1) += 1
                End If
                ' These tests see the already-advanced counter, so the first call of a cycle
                ' (counter 0 to 1) already raises BkfCnt.
                If ch_Teki1_1_BkfCt1_1(ti1_1) >= 1 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 10 Then
                    ch_Teki1_1_BkfCnt1_1(ti1_1) += 1
                End If
                If ch_Teki1_1_BkfCt1_1(ti1_1) >= 11 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 20 Then
                    ch_Teki1_1_BkfCnt1_1(ti1_1) -= 1
                End If
                ' Using >= rather than = also resets a BkfCt above 20, which the guard above would
                ' never advance. Phase 20 has already applied its decrement by this point, so the
                ' cycle restarts at 0 and the next call is phase 1.
                If ch_Teki1_1_BkfCt1_1(ti1_1) >= 20 Then
                    ch_Teki1_1_BkfCt1_1(ti1_1) = 0
                End If
            End If
            ' Offset animation gated on D2_1D being exactly 100. Sxyt1_1 is read and wrapped in
            ' this method but not advanced here, so the phase it selects is whatever value it
            ' already holds. Sx1_1/Sy1_1 and Sx1_2/Sy1_2 always move by 2 in opposite directions,
            ' so the gap between the pairs changes by 4 per call.
            If D2_1D = 100 Then
                ' Over one pass through phases 1-40, the first pair gains 20 (phases 1-10), loses
                ' 40 (phases 11-30) and gains 20 again (phases 31-40), ending where it began; the
                ' second pair does the reverse. A phase of 0 changes nothing.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 1 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 10 Then
                    ch_Teki1_1_Sx1_1(ti1_1) += 2
                    ch_Teki1_1_Sy1_1(ti1_1) += 2
                    ch_Teki1_1_Sx1_2(ti1_1) -= 2
                    ch_Teki1_1_Sy1_2(ti1_1) -= 2
                End If
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 11 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 20 Then
                    ch_Teki1_1_Sx1_1(ti1_1) -= 2
                    ch_Teki1_1_Sy1_1(ti1_1) -= 2
                    ch_Teki1_1_Sx1_2(ti1_1) += 2
                    ch_Teki1_1_Sy1_2(ti1_1) += 2
                End If
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 21 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 30 Then
                    ch_Teki1_1_Sx1_1(ti1_1) -= 2
                    ch_Teki1_1_Sy1_1(ti1_1) -= 2
                    ch_Teki1_1_Sx1_2(ti1_1) += 2
                    ch_Teki1_1_Sy1_2(ti1_1) += 2
                End If
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 31 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 40 Then
                    ch_Teki1_1_Sx1_1(ti1_1) += 2
                    ch_Teki1_1_Sy1_1(ti1_1) += 2
                    ch_Teki1_1_Sx1_2(ti1_1) -= 2
                    ch_Teki1_1_Sy1_2(ti1_1) -= 2
                End If
                ' This runs after phase 40 has applied its step. Values above 40 are also sent
                ' back to 0, so an out-of-range phase restarts the cycle instead of sticking.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 40 Then
                    ch_Teki1_1_Sxyt1_1(ti1_1) = 0
                End If
            End If
            ' Stage 1 movement. Inside this block m_Back_No is 1, so the nested m_Back_No tests
            ' resolve from that value: the >= 1 and odd-number tests pass, and tests that need 2,
            ' 3, 4, 6 or 8 fail. Slots above 125 get no stage-1 movement but still reach the
            ' game-time, bounds and collision checks further down.
            If m_Back_No = 1 Then
                If ti1_1 >= 0 And ti1_1 <= 125 Then
                    If m_Back_No >= 1 Then
                        ' In Visual Basic, And binds tighter than Or, so this reads as (slots 0-3)
                        ' or (slots 54-55). And and Or evaluate both operands instead of
                        ' short-circuiting.
                        If ti1_1 >= 0 And ti1_1 <= 3 Or ti1_1 >= 54 And ti1_1 <= 55 Then
                            If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                                ' The phase counter advances only while it is 0-120, so it climbs
                                ' to 121 and then holds there. Calls 1-60 turn the heading by +3
                                ' each (+180 in total), and calls 61-120 turn it back by the same
                                ' amount. From the 121st call on, the 121-240 band adds 3 on every
                                ' call. The slot therefore swings out and back once, then keeps
                                ' turning at 3 degrees per call.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If
                                ' Steps along the heading in degrees (converted by π/180), with
                                ' both axes scaled from Dy: half of Dy horizontally and 1.54 times
                                ' Dy vertically. Example with Dy = 4: heading 0 moves Px by +2 and
                                ' Py by 0; heading 90 moves Px by about 0 and Py by +6.16.
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            End If
                            ' Point-mirrored form of the pattern above, for stages 4, 6 and 8.
                            ' Every turn has the opposite sign, and π is added to the angle, which
                            ' negates both the cosine and the sine, so the slot traces the
                            ' reflected path.
                            If m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            End If
                        End If
                        ' Same And-over-Or grouping: slots 4-9 or slots 28-33, in stage 1 only.
                        If ti1_1 >= 4 And ti1_1 <= 9 Or ti1_1 >= 28 And ti1_1 <= 33 Then
                            If m_Back_No = 1 Then
                                ' The counter may advance up to 361. It is reset to 0 on the call
                                ' that reaches 361, and that call applies no turn, so one cycle is
                                ' 361 calls. Turn totals per cycle: phases 1-60 give −180, 61-120
                                ' give +180, 121-300 give −540 and 301-360 give +180. The net is
                                ' −360, so the heading ends each cycle one full turn lower and the
                                ' looping path repeats with the same shape.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 361 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 And ch_Teki1_1_Mrt1_1(ti1_1) <= 270 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 271 And ch_Teki1_1_Mrt1_1(ti1_1) <= 300 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 301 And ch_Teki1_1_Mrt1_1(ti1_1) <= 330 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 331 And ch_Teki1_1_Mrt1_1(ti1_1) <= 360 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 361 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If
                                ' Uses the same Dy-based step sizes as slots 0-3, but with π added
                                ' to the angle. For equal headings, these slots therefore move in
                                ' the opposite direction on both axes.
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            End If
                        End If
                        ' Side-to-side weave for slots 43-47. Heading 0 means straight along +y,
                        ' because the angle below is offset by 90 degrees.
                        If ti1_1 >= 43 And ti1_1 <= 47 Then
                            If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                                ' The counter tops out at 121 and is reset to 0 in that same call,
                                ' giving a 121-call cycle. Turn totals are +90 (phases 1-30), −180
                                ' (phases 31-90) and +90 (phases 91-120). The heading swings from
                                ' its start to +90, back through the start to −90, and home again,
                                ' with no net rotation per cycle.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If
                                ' Unlike the slots above, Dx scales the horizontal part and Dy the
                                ' vertical part. With heading 0 the angle is 90, so the slot moves
                                ' by about 0 horizontally and +Dy vertically. At heading +90 the
                                ' angle is 180, giving −Dx horizontally and about 0 vertically.
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            End If
                        End If
                        ' One-shot curve for slots 96-100: the heading turns for 120 calls and
                        ' then stays fixed, giving a straight run from then on.
                        If ti1_1 >= 96 And ti1_1 <= 100 Then
                            If m_Back_No >= 1 Then
                                ' The counter climbs to 121 and holds there, because it advances
                                ' only while at most 120 and is cleared only at 320 or more. Turn
                                ' totals are −120 over phases 1-60, −120 over phases 61-90 and −30
                                ' over phases 91-120, −270 in all. Starting from heading 0, the
                                ' final heading is −270, which has cosine about 0 and sine 1, so
                                ' the slot ends moving along +y at 4 per call.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 2
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 2
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 4
                                    ch_Teki1_1_Dy(ti1_1) -= 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 1
                                    ch_Teki1_1_Dy(ti1_1) -= 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If
                                ' Dx and Dy are rebuilt from the heading on every call, so here
                                ' they hold the step itself rather than a speed: up to 9
                                ' horizontally and 4 vertically per call. Example: heading −90
                                ' gives Dx ≈ 0 and Dy = −4.
                                ch_Teki1_1_Dx(ti1_1) = 9 * Math.Cos(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ' The position uses the step just computed. Turning, rebuilding
                                ' Dx/Dy and moving all happen in one call, so the slot moves along
                                ' the heading set in that same call.
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If
                        ' Mirror of slots 96-100: the turns have the opposite sign, the angle
                        ' gains π, and the horizontal step is 6 instead of 9.
                        If ti1_1 >= 101 And ti1_1 <= 105 Then
                            If m_Back_No >= 1 Then
                                ' Turn totals are +120, +120 and +30, +270 in all; after that the
                                ' counter holds at 121 and the heading stays fixed. From heading 0
                                ' the final angle is π plus 270 degrees, which equals 90 degrees,
                                ' so Dx ≈ 0 and Dy = 4. This is the same +y direction the 96-100
                                ' slots finish on.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 2
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 2
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 4
                                    ch_Teki1_1_Dy(ti1_1) -= 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 1
                                    ch_Teki1_1_Dy(ti1_1) -= 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If
                                ch_Teki1_1_Dx(ti1_1) = 6 * Math.Cos(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If
                        ' Slots 10-12 turn steadily. The counter holds at 121 after 120 calls, and
                        ' phases 1-60, 61-120 and 121-180 all add 1. The heading therefore rises
                        ' by 1 degree on every call without end, and the slot keeps circling.
                        If ti1_1 >= 10 And ti1_1 <= 12 Then
                            If m_Back_No >= 1 Then
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If
                                If m_Back_No = 1 Then
                                    ' Step vector with horizontal radius 3 and vertical radius 4
                                    ' around a base angle of −60 degrees. Example: heading 0 gives
                                    ' Dx = 3 × cos(−60°) = 1.5 and Dy = 4 × sin(−60°) ≈ −3.46.
                                    ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                    ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                End If
                                If m_Back_No = 2 Or m_Back_No = 3 Then
                                    If ti1_1 = 7 Then
                                        ch_Teki1_1_Dx(ti1_1) = 6 * Math.Cos(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                    End If
                                    If ti1_1 = 8 Then
                                        ch_Teki1_1_Dx(ti1_1) = 4 * Math.Cos(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                    End If
                                    If ti1_1 = 9 Or ti1_1 = 10 Then
                                        ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                    End If
                                End If
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If
                        ' Mirror of slots 10-12: the heading falls by 1 degree on every call, and
                        ' the base angle is 240 degrees (4π/3). Example: heading 0 gives Dx = 3 ×
                        ' cos 240° = −1.5 and Dy = 4 × sin 240° ≈ −3.46, the horizontal reflection
                        ' of the 10-12 starting step.
                        If ti1_1 >= 13 And ti1_1 <= 15 Then
                            If m_Back_No >= 1 Then
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If
                                If m_Back_No = 1 Then
                                    ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                    ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                End If
                                If m_Back_No = 2 Or m_Back_No = 3 Then
                                    If ti1_1 = 11 Then
                                        ch_Teki1_1_Dx(ti1_1) = 6 * Math.Cos(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                    End If
                                    If ti1_1 = 12 Then
                                        ch_Teki1_1_Dx(ti1_1) = 4 * Math.Cos(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                    End If
                                    If ti1_1 = 13 Or ti1_1 = 14 Then
                                        ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                    End If
                                End If
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If
                        ' Straight-line slots, grouped as (16-27) or (34-36) or (37-42). The
                        ' heading is forced to 90 on every call, discarding any earlier turn. The
                        ' step is Dx × cos 90° horizontally and Dy × sin 90° = Dy vertically.
                        ' Math.Cos of the converted 90 degrees returns about 6.1e-17 rather than
                        ' exactly 0, so Px moves only by a negligible amount.
                        If ti1_1 >= 16 And ti1_1 <= 27 Or ti1_1 >= 34 And ti1_1 <= 36 Or ti1_1 >= 37 And ti1_1 <= 42 Then
                            If m_Back_No >= 1 Then
                                ch_Teki1_1_Mr1_1(ti1_1) = 90
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            End If
                        End If
                        If ti1_1 >= 48 And ti1_1 <= 50 Then
                            If m_Back_No = 1 Then
                                ' The counter runs to 181 and is reset on that call, which applies
                                ' no turn. Each 181-call cycle lowers the heading by 180 degrees,
                                ' 1 per call in phases 1-180, so two cycles make a full turn.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 181 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 181 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If
                                ' Base angle 60 degrees, with radii 2 and 4. Example: heading 0
                                ' gives Dx = 2 × cos 60° = 1 and Dy = 4 × sin 60° ≈ 3.46.
                                ch_Teki1_1_Dx(ti1_1) = 2 * Math.Cos(Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If
                        If ti1_1 >= 51 And ti1_1 <= 53 Then
                            If m_Back_No = 1 Then
                                ' Mirror of slots 48-50: the same 181-call cycle, but the heading
                                ' rises by 1 per call. The base angle is 120 degrees, so heading 0
                                ' gives Dx = −1 and Dy ≈ 3.46.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 181 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 181 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If
                                ch_Teki1_1_Dx(ti1_1) = 2 * Math.Cos(2 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(2 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If
                        ' The condition is true whenever m_Back_No is at least 1, which covers
                        ' every value inside this stage-1 block.
                        If ti1_1 = 56 Then
                            If m_Back_No >= 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                                ' The counter runs to 241 and is reset on that call, so the cycle
                                ' is 241 calls with 240 turning phases. The turns are +90 (1-30),
                                ' −180 (31-90), +90 (91-120) and +360 (121-240). The first 120
                                ' phases weave and return to the start heading, and the last 120
                                ' complete a full loop, so the heading gains 360 per cycle.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 241 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If
                                ' Both axes use Dy, so the loop is a circle of step Dy rather than
                                ' the stretched path used for slots 0-3. The 90-degree base makes
                                ' heading 0 move along +y.
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            End If
                        End If
                        ' Slot 57 repeats slot 56's movement exactly, using its own counter,
                        ' heading and Dy.
                        If ti1_1 = 57 Then
                            If m_Back_No >= 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 241 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            End If
                        End If
                    End If
                End If
            End If
            '-------------------------------------------------------------------------------
            '2-x### Boss###
            '-------------------------------------------------------------------------------
            If m_Back_No = 2 Then
                ' Stage 2 movement. Slots 0-7 weave only while their current y lies between −460
                ' and B480 + 160. Outside that band the counter and heading stay frozen, but the
                ' position step below still runs with the frozen heading.
                If ti1_1 >= 0 And ti1_1 <= 7 Then
                    If ch_Teki1_1_Py(ti1_1) >= -460 And ch_Teki1_1_Py(ti1_1) <= B480 + 160 Then
                        ' Same 121-call cycle as stage-1 slots 43-47 but with the turns reversed:
                        ' −90, +180, −90. The swing goes to −90 first and nets zero.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                    End If
                    ' Parenthesised form of the 90-degree offset: (90 + heading) is converted to
                    ' radians, which matches π/2 plus the converted heading. Dx scales the
                    ' horizontal part and Dy the vertical part.
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos((90 + ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 + ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180)
                End If
                ' Slots 10-12 repeat the stage-1 steady turn: once the counter holds at 121, the
                ' heading rises by 1 per call without end. In this block m_Back_No is 2, so the
                ' first Dx/Dy assignment applies and the m_Back_No = 3 branch does not.
                If ti1_1 >= 10 And ti1_1 <= 12 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        If m_Back_No = 1 Or m_Back_No = 2 Then
                            ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        End If
                        If m_Back_No = 3 Then
                            If ti1_1 = 7 Then
                                ch_Teki1_1_Dx(ti1_1) = 6 * Math.Cos(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            End If
                            If ti1_1 = 8 Then
                                ch_Teki1_1_Dx(ti1_1) = 4 * Math.Cos(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            End If
                            If ti1_1 = 9 Or ti1_1 = 10 Then
                                ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            End If
                        End If
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
                ' Mirror of slots 10-12, as in stage 1: the heading falls by 1 per call and the
                ' base angle is 240 degrees.
                If ti1_1 >= 13 And ti1_1 <= 15 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        If m_Back_No = 1 Or m_Back_No = 2 Then
                            ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        End If
                        If m_Back_No = 3 Then
                            If ti1_1 = 11 Then
                                ch_Teki1_1_Dx(ti1_1) = 6 * Math.Cos(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            End If
                            If ti1_1 = 12 Then
                                ch_Teki1_1_Dx(ti1_1) = 4 * Math.Cos(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            End If
                            If ti1_1 = 13 Or ti1_1 = 14 Then
                                ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                                ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            End If
                        End If
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
                ' Slots 16-19 weave like slots 0-7, but turning starts only once y reaches 60
                ' rather than −460. Until then they travel straight along their frozen heading.
                If ti1_1 >= 16 And ti1_1 <= 19 Then
                    If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= B480 + 160 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                    End If
                    ' As with slots 0-7, the step is applied whether or not the y gate above
                    ' allowed turning.
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos((90 + ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 + ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180)
                End If
                ' Same steady-turn pattern as slots 10-12, for slot numbers 2000-2400 in stage 2.
                ' These bands are reached only for slot numbers the ch_Teki1_1 arrays can hold. An
                ' index past an array's end throws IndexOutOfRangeException already at the Active
                ' check on entry.
                If ti1_1 >= 2000 And ti1_1 <= 2400 Then
                    If m_Back_No = 2 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
                ' Mirror band 2500-2900: the heading falls by 1 per call around a 240-degree base,
                ' as for slots 13-15.
                If ti1_1 >= 2500 And ti1_1 <= 2900 Then
                    If m_Back_No = 2 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
                ' Slots 47 and 48: the counter runs to 180 and is reset on that same call, after
                ' phase 180 has applied its +1. The cycle is therefore 180 calls with a turn on
                ' every call and no pause. The heading rises by 1 degree per call continuously
                ' around a −60-degree base.
                If ti1_1 = 47 Or ti1_1 = 48 Then
                    If m_Back_No = 2 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 180 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
                ' Mirror for slots 49-53: the same 180-call cycle, with the heading falling by 1
                ' per call around a 240-degree base.
                If ti1_1 >= 49 And ti1_1 <= 53 Then
                    If m_Back_No = 2 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 180 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
                ' Straight-line slots in stage 2: 20-46, 54 and 55. The heading is forced to 90,
                ' so the step is about 0 horizontally and Dy vertically. The range stops at 46,
                ' leaving slot 47 to its curve above. Slots 8, 9 and 57 match no stage-2 block, so
                ' they do not move in this stage but still go through the checks below.
                If ti1_1 >= 20 And ti1_1 <= 23 Or ti1_1 >= 24 And ti1_1 <= 27 Or ti1_1 >= 28 And ti1_1 <= 33 Or ti1_1 >= 34 And ti1_1 <= 42 Or ti1_1 >= 43 And ti1_1 <= 46 Or ti1_1 = 54 Or ti1_1 = 55 Then
                    ch_Teki1_1_Mr1_1(ti1_1) = 90
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                End If
                ' Slot 56 repeats its stage-1 loop in stage 2: a 241-call cycle, +360 heading per
                ' cycle, and a circle of step Dy.
                If ti1_1 = 56 Then
                    If m_Back_No = 2 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 241 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                    End If
                End If
            End If
            '-------------------------------------------------------------------------------
            '3-x
            '-------------------------------------------------------------------------------
            If m_Back_No = 3 Then
                ' Stage 3: every slot 0-56 steps straight along +y by Dy per call. The heading is
                ' neither read nor changed, and the horizontal term is Dx times cos(π/2), about
                ' 6.1e-17 × Dx.
                If ti1_1 >= 0 And ti1_1 <= 56 Then
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(Math.PI / 2)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2)
                End If
            End If
            '-------------------------------------------------------------------------------
            '4-x
            '-------------------------------------------------------------------------------
            If m_Back_No = 4 Then
                ' Stage 4 slots 0-3 use the same gated weave as stage-2 slots 0-7. They turn only
                ' while y is between −460 and B480 + 160, using −90/+180/−90 over a 121-call
                ' cycle, and the position is always advanced.
                If ti1_1 >= 0 And ti1_1 <= 3 Then
                    If ch_Teki1_1_Py(ti1_1) >= -460 And ch_Teki1_1_Py(ti1_1) <= B480 + 160 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                    End If
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos((90 + ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 + ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180)
                End If
                ' Slots 16, 17 and 20-23 turn steadily like the stage-2 slots 10-12, +1 degree per
                ' call once the counter holds at 121. Their horizontal radius is 2, so they drift
                ' sideways more slowly: heading 0 gives Dx = 1 and Dy ≈ −3.46.
                If ti1_1 = 16 Or ti1_1 = 17 Or ti1_1 >= 20 And ti1_1 <= 23 Then
                    If m_Back_No = 4 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Dx(ti1_1) = 2 * Math.Cos(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
                ' Mirror for slots 18, 19 and 24-27: the heading falls by 1 per call around a
                ' 240-degree base, so heading 0 gives Dx = −1 and Dy ≈ −3.46.
                If ti1_1 = 18 Or ti1_1 = 19 Or ti1_1 >= 24 And ti1_1 <= 27 Then
                    If m_Back_No = 4 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Dx(ti1_1) = 2 * Math.Cos(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
                ' The remaining stage-4 slots, 4-15 and 28-56, move straight along +y with the
                ' heading forced to 90.
                If ti1_1 >= 4 And ti1_1 <= 15 Or ti1_1 >= 28 And ti1_1 <= 56 Then
                    ch_Teki1_1_Mr1_1(ti1_1) = 90
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                End If
            End If
            '-------------------------------------------------------------------------------
            '5-x
            '-------------------------------------------------------------------------------
            If m_Back_No = 5 Then
                ' Stage 5 slots 0-3 use the same gated weave as in stages 2 and 4.
                If ti1_1 >= 0 And ti1_1 <= 3 Then
                    If ch_Teki1_1_Py(ti1_1) >= -460 And ch_Teki1_1_Py(ti1_1) <= B480 + 160 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                    End If
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos((90 + ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 + ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180)
                End If
                ' Slots 20-22 turn steadily, +1 degree per call once the counter holds at 121,
                ' with horizontal radius 3 around a −60-degree base.
                If ti1_1 >= 20 And ti1_1 <= 22 Then
                    If m_Back_No = 5 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
                ' Mirror for slots 23-25: the heading falls by 1 per call around a 240-degree
                ' base.
                If ti1_1 >= 23 And ti1_1 <= 25 Then
                    If m_Back_No = 5 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
                ' Slots 4-19 and 26-56 step straight along +y by Dy. Unlike the stage-4 straight
                ' block, this form leaves the stored heading unchanged.
                If ti1_1 >= 4 And ti1_1 <= 19 Or ti1_1 >= 26 And ti1_1 <= 56 Then
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(Math.PI / 2)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2)
                End If
            End If
            '-------------------------------------------------------------------------------
            '6-x
            '-------------------------------------------------------------------------------
            If m_Back_No = 6 Then
                ' Stage 6 moves only slots 52-56, straight along +y by Dy. Every other slot keeps
                ' its position during this stage.
                If ti1_1 >= 52 And ti1_1 <= 56 Then
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(Math.PI / 2)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2)
                End If
            End If
            '-------------------------------------------------------------------------------
            If m_Back_No = 1 Then
                ' Stage 1 sets the BonBon flag on fixed game ticks. The tests use exact equality,
                ' so a slot is flagged only if this method runs for it on tick 3800 or 4100 itself
                ' and the slot is still active then. Slots 0-47 are flagged at 3800 and slots
                ' 48-55 at 4100; slots 56 and 57 are not flagged here.
                If m_GameTime = 3800 Then
                    If ti1_1 >= 0 And ti1_1 <= 47 Then
                        ch_Teki1_1_BonBon(ti1_1) = 1
                    End If
                End If
                If m_GameTime = 4100 Then
                    If ti1_1 >= 48 And ti1_1 <= 55 Then
                        ch_Teki1_1_BonBon(ti1_1) = 1
                    End If
                End If
            End If
            '-------------------------------------------------------------------------------
            '2-3,5,_BonBon
            '-------------------------------------------------------------------------------
            If m_Back_No = 2 Or m_Back_No = 3 Then
                ' Stages 2 and 3 flag slots 0-52 on exactly tick 4100. The same conditions as in
                ' stage 1 apply: the slot must be active and the tick must match exactly.
                If m_GameTime = 4100 Then
                    If ti1_1 >= 0 And ti1_1 <= 52 Then
                        ch_Teki1_1_BonBon(ti1_1) = 1
                    End If
                End If
            End If
            '-------------------------------------------------------------------------------
            '_StageOutActive
            '-------------------------------------------------------------------------------
            If ch_Teki1_1_Px(ti1_1) <= -600 Or ch_Teki1_1_Px(ti1_1) >= B270 + 600 Or ch_Teki1_1_Py(ti1_1) <= -2600 Or ch_Teki1_1_Py(ti1_1) >= B480 + 470 Then
                ' Reached when x is at or beyond −600 or B270 + 600, or y is at or beyond −2600 or
                ' B480 + 470. The margin on negative y is far wider than the others, so a slot can
                ' sit up to 2600 above y = 0 and stay active. The slot is parked at x = (B270 −
                ' 30) / 2 and y = Er6550.
                ch_Teki1_1_Px(ti1_1) = (B270 - 30) / 2
                ch_Teki1_1_Py(ti1_1) = Er6550
                ' Clearing Active stops all processing from the next call on, but this call
                ' continues: the collision test below still runs, against the parked coordinates.
                ch_Teki1_1_Active(ti1_1) = 0
            End If
            '-------------------------------------------------------------------------------
            '_BonBon
            '-------------------------------------------------------------------------------
            If ch_Teki1_1_Px(ti1_1) + 15 <= ch_Jiki1_1_Px + 50 And ch_Teki1_1_Px(ti1_1) + 15 >= ch_Jiki1_1_Px And ch_Teki1_1_Py(ti1_1) + 15 <= ch_Jiki1_1_Py + 80 And ch_Teki1_1_Py(ti1_1) + 15 >= ch_Jiki1_1_Py + 20 Then
                ' Tests one point, 15 right of and 15 below the slot's Px/Py, against a box from
                ' the player's x to x + 50 and from y + 20 to y + 80, all bounds inclusive.
                ' Example: with the player at (100, 200) and the slot at (120, 210), the point is
                ' (135, 225), which lies inside x 100-150 and y 220-280, so both flags are set.
                ' With the slot at (120, 200), the point's y of 215 misses.
                ch_Teki1_1_BonBon(ti1_1) = 1
                ' The player's flag is a single shared value, so a hit from any one slot sets it.
                ' This method never clears either flag.
                ch_Jiki1_1_BonBon = 1
            End If
        End If
    End Sub
    '-------------------------------------------------------------------------------
End Class
