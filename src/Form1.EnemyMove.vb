Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Advances one object slot by one frame; the slot index chooses the pattern and m_Back_No the
    ''' stage. Any slot with Active other than 1 is skipped entirely, with no movement, bounds check
    ''' or hit test. After moving, it handles timed explosions, deactivates objects that leave the
    ''' play area and tests for a hit on the player.
    ''' </summary>
    Sub MoveTeki1_1(ByVal ti1_1 As Integer)

        ' Within the active branch the order is: blink and offset counters, movement chosen by
        ' slot range and stage, timed blast flags, the out-of-bounds parking and the hit test.
        ' Because parking comes after all movement, a step that carries an object past a limit
        ' parks it in the same call.
        If ch_Teki1_1_Active(ti1_1) = 1 Then
            ' The blink counter runs only while Py is between 30 and FieldHeight + 300. BkfCt cycles
            ' 1..20 and resets on the frame it reaches 20. BkfCnt rises by 1 on frames 1-10 and
            ' falls by 1 on frames 11-20, so it swings up by 10 and returns each cycle.
            If ch_Teki1_1_Py(ti1_1) >= 30 And ch_Teki1_1_Py(ti1_1) <= FieldHeight + 300 Then
                ' The counter advances only from 0..20. A value above 20 skips the increment and
                ' is zeroed by the reset check below. A negative value never advances, so BkfCnt
                ' then stays fixed. Outside the Py band both counters keep their last values.
                If ch_Teki1_1_BkfCt1_1(ti1_1) >= 0 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 20 Then
                    ch_Teki1_1_BkfCt1_1(ti1_1) += 1
                End If
                If ch_Teki1_1_BkfCt1_1(ti1_1) >= 1 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 10 Then
                    ch_Teki1_1_BkfCnt1_1(ti1_1) += 1
                End If
                If ch_Teki1_1_BkfCt1_1(ti1_1) >= 11 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 20 Then
                    ch_Teki1_1_BkfCnt1_1(ti1_1) -= 1
                End If
                If ch_Teki1_1_BkfCt1_1(ti1_1) >= 20 Then
                    ch_Teki1_1_BkfCt1_1(ti1_1) = 0
                End If
            End If
            ' Sxyt1_1 is read and wrapped here but not advanced in this method. Over its 40 steps
            ' Sx1_1/Sy1_1 go +20, back to 0, -20, back to 0. Sx1_2/Sy1_2 move the opposite way by
            ' the same amounts, so each pair ends a cycle where it started.
            If D2_1D = 100 Then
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
                ' A value of exactly 40 still gets its step in the 31..40 branch and is then
                ' zeroed in the same call.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 40 Then
                    ch_Teki1_1_Sxyt1_1(ti1_1) = 0
                End If
            End If

            ' Slots 126-165: two columns of twenty, moved either by the player's position or by a
            ' swaying path, depending on m_Back_No.
            If ti1_1 >= 126 And ti1_1 <= 165 Then
                ' Only m_Back_No values 100 to 700 choose the player-tracking mode. Every other
                ' value, including 1 to 5 used by the stage blocks below, chooses the sway.
                If m_Back_No >= 100 And m_Back_No <= 700 Then
                    If ti1_1 >= 126 And ti1_1 <= 145 Then
                        ' X mirrors the player: each pixel the player moves right moves this enemy
                        ' one pixel left. The constants reduce to (FieldWidth - 30) / 2 + 100 - Jiki Px
                        ' here and + 400 - Jiki Px for slots 146-165, so the columns stay 300 px
                        ' apart.
                        ch_Teki1_1_Px(ti1_1) = (FieldWidth - 30) / 2 - 150 - ch_Jiki1_1_Px + 250
                    End If
                    If ti1_1 >= 146 And ti1_1 <= 165 Then
                        ' Example with FieldWidth = 630 and the player at Px 200: slots 126 to 145
                        ' get X 200 and slots 146 to 165 get X 500.
                        ch_Teki1_1_Px(ti1_1) = (FieldWidth - 30) / 2 + 150 - ch_Jiki1_1_Px + 250
                    End If
                    ' Only Py advances on its own; X is rebuilt from the player position every
                    ' frame.
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                Else
                    If ti1_1 >= 126 And ti1_1 <= 145 Then
                        ' The cycle is 121 frames: Mr +90 over frames 1-30, back to 0, -90 over
                        ' frames 61-90, back to 0. Frame 121 changes nothing and resets the
                        ' counter.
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
                        ' Base angle 90 means Mr = 0 moves straight down by 1.54 * Dy. At Mr = +90
                        ' the step is Dy/2 to the left with no fall, and at Mr = -90 it is Dy/2 to
                        ' the right. The horizontal speed is tied to Dy, not Dx.
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(Math.PI / 180 * 90 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ' Example with Dy = 4. At Mr = 0 the step is about (0, 6.16). At Mr = 30
                        ' the angle is 120 and the step is about (-1, 5.33).
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(Math.PI / 180 * 90 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                    If ti1_1 >= 146 And ti1_1 <= 165 Then
                        ' Mirror of slots 126-145: the swing starts toward -90, so the two columns
                        ' sway in opposite directions.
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
                        ' The step formula is the same as for the other column, so with equal Dy
                        ' both columns fall at the same rate and differ only in the direction of
                        ' their sway.
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(Math.PI / 180 * 90 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(Math.PI / 180 * 90 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                End If
            End If

            '弾移動
            '********************************************************************************

            If ti1_1 >= 170 And ti1_1 <= 178 Or ti1_1 >= 179 And ti1_1 <= 187 Or ti1_1 >= 188 And ti1_1 <= 196 Or ti1_1 >= 197 And ti1_1 <= 205 Or ti1_1 >= 206 And ti1_1 <= 214 Or ti1_1 >= 215 And ti1_1 <= 223 Or ti1_1 >= 224 And ti1_1 <= 232 Or ti1_1 >= 233 And ti1_1 <= 241 Or ti1_1 >= 242 And ti1_1 <= 250 Or ti1_1 >= 251 And ti1_1 <= 259 Then
                ' Plain straight-line bullets: a fixed Dx, Dy step each frame.
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ' Nothing in this method changes Dx or Dy for slots 170 to 322 or 359 to 462, so
                ' those objects move in straight lines. The Or'd sub-ranges in this test join up
                ' into 170..259.
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If
            ' These sub-ranges join up into 260..304. They use the same straight step as the block
            ' above.
            If ti1_1 >= 260 And ti1_1 <= 268 Or ti1_1 >= 269 And ti1_1 <= 277 Or ti1_1 >= 278 And ti1_1 <= 286 Or ti1_1 >= 287 And ti1_1 <= 295 Or ti1_1 >= 296 And ti1_1 <= 304 Then
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If
            ' These sub-ranges join up into 305..322, again with the straight step.
            If ti1_1 >= 305 And ti1_1 <= 310 Or ti1_1 >= 311 And ti1_1 <= 316 Or ti1_1 >= 317 And ti1_1 <= 322 Then
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If

            ' Slots 329 to 334 lie inside this span but are left out here. The next block handles
            ' them with its own Py-gated counter.
            If ti1_1 >= 323 And ti1_1 <= 328 Or ti1_1 >= 335 And ti1_1 <= 340 Or ti1_1 >= 341 And ti1_1 <= 346 Or ti1_1 >= 347 And ti1_1 <= 352 Or ti1_1 >= 353 And ti1_1 <= 358 Then
                ' The cycle is 241 frames: Mr +30 over frames 1-30, back to 0, -30 over frames
                ' 61-90, back to 0, then it holds for frames 121-240. The position step below uses
                ' only Dx and Dy.
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 241 Then
                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                End If
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                    ch_Teki1_1_Mr1_1(ti1_1) += 1
                End If
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                    ch_Teki1_1_Mr1_1(ti1_1) -= 1
                End If
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                    ch_Teki1_1_Mr1_1(ti1_1) -= 1
                End If
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                    ch_Teki1_1_Mr1_1(ti1_1) += 1
                End If
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                End If
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If

            If ti1_1 >= 329 And ti1_1 <= 334 Then
                If ch_Teki1_1_Py(ti1_1) >= 80 And ch_Teki1_1_Py(ti1_1) <= FieldHeight + 200 Then
                    ' Counts only while Py is between 80 and FieldHeight + 200. The cycle is 41 frames:
                    ' Mr +10 over frames 1-10, holds, -10 over frames 21-30, holds.
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 41 Then
                        ch_Teki1_1_Mrt1_1(ti1_1) += 1
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 10 Then
                        ch_Teki1_1_Mr1_1(ti1_1) += 1
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 21 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                        ch_Teki1_1_Mr1_1(ti1_1) -= 1
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 41 Then
                        ch_Teki1_1_Mrt1_1(ti1_1) = 0
                    End If
                End If
                ' The position step runs every frame, even outside the Py band. Only the Mr
                ' counter pauses there.
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If
            If ti1_1 >= 359 And ti1_1 <= 361 Or ti1_1 >= 362 And ti1_1 <= 364 Or ti1_1 >= 365 And ti1_1 <= 367 Or ti1_1 >= 368 And ti1_1 <= 370 Or ti1_1 >= 371 And ti1_1 <= 373 Then
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If
            If ti1_1 >= 374 And ti1_1 <= 376 Or ti1_1 >= 377 And ti1_1 <= 379 Or ti1_1 >= 380 And ti1_1 <= 382 Or ti1_1 >= 383 And ti1_1 <= 385 Or ti1_1 >= 386 And ti1_1 <= 388 Or ti1_1 >= 389 And ti1_1 <= 391 Or ti1_1 >= 392 And ti1_1 <= 394 Then
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If
            ' The last sub-range, 425 to 462, is 38 slots wide, unlike the six-slot runs before
            ' it. Together they cover 395 to 462.
            If ti1_1 >= 395 And ti1_1 <= 400 Or ti1_1 >= 401 And ti1_1 <= 406 Or ti1_1 >= 407 And ti1_1 <= 412 Or ti1_1 >= 413 And ti1_1 <= 418 Or ti1_1 >= 419 And ti1_1 <= 424 Or ti1_1 >= 425 And ti1_1 <= 462 Then
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If

            '*******************

            If ti1_1 >= 1660 And ti1_1 <= 1800 Then
                If m_Back_No >= 1 And m_Back_No <= 7 Then
                    If ti1_1 >= 166 And ti1_1 <= 170 Then
                        ch_Teki1_1_Px(ti1_1) = (FieldWidth - 30) / 2 - ch_Jiki1_1_Px + 250
                    End If
                    If ti1_1 >= 171 And ti1_1 <= 175 Then
                        ch_Teki1_1_Px(ti1_1) = (FieldWidth - 30) / 2 - 30 - ch_Jiki1_1_Px + 250
                    End If
                    If ti1_1 >= 176 And ti1_1 <= 180 Then
                        ch_Teki1_1_Px(ti1_1) = (FieldWidth - 30) / 2 + 30 - ch_Jiki1_1_Px + 250
                    End If
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                End If
            End If

            '********************************************************************************

            If m_Back_No = 1 Then
                If ti1_1 >= 0 And ti1_1 <= 125 Then
                    If m_Back_No >= 1 Then
                        ' VB And binds tighter than Or, so each "a And b" pair forms one slot
                        ' range. These operators evaluate both sides with no short-circuit.
                        If ti1_1 >= 0 And ti1_1 <= 7 Or ti1_1 >= 14 And ti1_1 <= 21 Or ti1_1 >= 54 And ti1_1 <= 55 Then
                            If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                                ' Mrt only advances while it is 0..120, so it stops at 121, and
                                ' from then on the 121..240 branch adds 3 degrees every frame.
                                ' First 120 frames: Mr +180, then back to 0. After that the
                                ' heading turns steadily, one full turn every 120 frames.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) += 1

                                End If
                                ' Example with Dy = 4. At frame 30, Mr = 90 and the step is about
                                ' (0, 6.16). At frame 60, Mr = 180 and the step is about (-2, 0).
                                ' At frame 120, Mr is back to 0 and the step is (2, 0).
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
                                ' Base angle 0: at Mr = 0 the step is Dy/2 to the right with no
                                ' vertical part, and at Mr = 90 it is 1.54 * Dy straight down. The
                                ' turning heading therefore traces loops stretched vertically
                                ' about 3:1.
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(Math.PI / 180 * 0 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(Math.PI / 180 * 0 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))

                            End If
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
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(Math.PI / 180 * 180 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(Math.PI / 180 * 180 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))

                            End If

                        End If
                        '隕東上 左移動
                        If ti1_1 >= 28 And ti1_1 <= 47 Then
                            ' Like slots 126-145: a 121-frame sway of ±90 degrees about straight
                            ' down. Here X is scaled by Dx and Y by Dy with no 1.54 factor.
                            If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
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
                                ' Example with Dx = Dy = 4. Mr = 0 gives about (0, 4). At frame
                                ' 30, Mr = 90 gives about (-4, 0). At frame 90, Mr = -90 gives
                                ' about (4, 0).
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(Math.PI / 180 * 90 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 180 * 90 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                            End If
                        End If
                        If ti1_1 >= 96 And ti1_1 <= 100 Then
                            If m_Back_No >= 1 Then
                                ' Mr turns -120 over frames 1-60, -120 more over 61-90 and -30
                                ' over 91-120, for -270 in all. The counter then stops at 121 and
                                ' the heading holds.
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
                                ' Dx and Dy are rebuilt from Mr every frame, so any earlier change
                                ' to them does not carry into the next step. From Mr = 0 the path
                                ' starts 9 px right per frame. At -270 it heads straight down at 4
                                ' px per frame.
                                ch_Teki1_1_Dx(ti1_1) = 9 * Math.Cos(Math.PI / 180 * 0 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ' Example at frame 60, where Mr = -120: Dx = 9 * cos(-120) = -4.5
                                ' and Dy = 4 * sin(-120) ≈ -3.46, so halfway through its turn the
                                ' object is heading up and to the left.
                                ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(Math.PI / 180 * 0 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If
                        If ti1_1 >= 101 And ti1_1 <= 105 Then
                            If m_Back_No >= 1 Then
                                ' Mirror of slots 96-100: Mr turns +270 in total over 120 frames,
                                ' then holds.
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
                                ' Base 180: from Mr = 0 the path starts 6 px left per frame and
                                ' ends at 450 degrees, which is straight down at 4 px per frame.
                                ch_Teki1_1_Dx(ti1_1) = 6 * Math.Cos(Math.PI / 180 * 180 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ' Example at frame 60, where Mr = 120: the angle is 300, so Dx = 6
                                ' * 0.5 = 3 and Dy ≈ -3.46, heading up and to the right.
                                ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(Math.PI / 180 * 180 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If

                        ' In stage 1 these slots use speed factors 3 and 4, and Mr equals the
                        ' frame count. Example: 150 frames in, the angle is -60 + 150 = 90 and the
                        ' step is (0, 4), straight down. At 240 frames the angle is 180 and the
                        ' step is about (-3, 0).
                        If ti1_1 >= 8 And ti1_1 <= 10 Or ti1_1 >= 116 And ti1_1 <= 120 Or ti1_1 >= 106 And ti1_1 <= 110 Then
                            If m_Back_No >= 1 Then
                                ' The counter stops at 121, after which the 121..180 branch keeps
                                ' adding 1. The heading turns 1 degree per frame without end, one
                                ' full turn per 360 frames.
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
                                    ' Speed 3 across and 4 down along a heading that starts at -60
                                    ' degrees plus Mr. With Mr = 0 the first step is about (1.5,
                                    ' -3.5).
                                    ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(Math.PI / 180 * -60 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                    ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(Math.PI / 180 * -60 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                End If
                                If m_Back_No = 2 Or m_Back_No = 3 Then
                                    If ti1_1 = 7 Then
                                        ch_Teki1_1_Dx(ti1_1) = 6 * Math.Cos(Math.PI / 180 * -60 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(Math.PI / 180 * -60 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                    End If
                                    If ti1_1 = 8 Then
                                        ch_Teki1_1_Dx(ti1_1) = 4 * Math.Cos(Math.PI / 180 * -60 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(Math.PI / 180 * -60 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                    End If
                                    If ti1_1 = 9 Or ti1_1 = 10 Then
                                        ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(Math.PI / 180 * -60 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(Math.PI / 180 * -60 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                    End If
                                End If
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If

                        ' Example: 150 frames in, Mr = -150 and the angle is 240 - 150 = 90, so
                        ' this side also heads straight down at (0, 4) at the same frame count as
                        ' the mirrored block above.
                        If ti1_1 >= 11 And ti1_1 <= 13 Or ti1_1 >= 121 And ti1_1 <= 125 Or ti1_1 >= 111 And ti1_1 <= 115 Then
                            If m_Back_No >= 1 Then
                                ' Mirror of the block above: the heading turns -1 degree per frame
                                ' from a 240-degree base. With Mr = 0 the first step is about
                                ' (-1.5, -3.5).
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
                                    ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(Math.PI / 180 * 240 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                    ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(Math.PI / 180 * 240 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                End If
                                If m_Back_No = 2 Or m_Back_No = 3 Then
                                    If ti1_1 = 11 Then
                                        ch_Teki1_1_Dx(ti1_1) = 6 * Math.Cos(Math.PI / 180 * 240 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(Math.PI / 180 * 240 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                    End If
                                    If ti1_1 = 12 Then
                                        ch_Teki1_1_Dx(ti1_1) = 4 * Math.Cos(Math.PI / 180 * 240 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(Math.PI / 180 * 240 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                    End If
                                    If ti1_1 = 13 Or ti1_1 = 14 Then
                                        ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(Math.PI / 180 * 240 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(Math.PI / 180 * 240 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                    End If
                                End If
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If

                        '下横移動
                        If ti1_1 >= 22 And ti1_1 <= 24 Or ti1_1 >= 48 And ti1_1 <= 50 Then
                            If m_Back_No = 1 Then
                                ' The cycle is 181 frames. Mr drops by 1 on frames 1-180, the
                                ' counter resets at 181, and Mr is not reset, so the heading keeps
                                ' turning by about -1 degree per frame across cycles.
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
                                ' Base 60 degrees. With Mr = 0 the step is (1, about 3.46), down
                                ' and to the right; it swings round as Mr falls.
                                ch_Teki1_1_Dx(ti1_1) = 2 * Math.Cos(Math.PI / 180 * 60 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(Math.PI / 180 * 60 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If
                        ' Example: after 60 frames the angle is 180 and the step is (-2, 0). After
                        ' 150 frames it is 270 and the step is (0, -4).
                        If ti1_1 >= 25 And ti1_1 <= 27 Or ti1_1 >= 51 And ti1_1 <= 53 Then
                            If m_Back_No = 1 Then
                                ' Mirror of the block above: Mr rises by 1 per frame from a
                                ' 120-degree base, so the first step with Mr = 0 is (-1, about
                                ' 3.46).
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
                                ch_Teki1_1_Dx(ti1_1) = 2 * Math.Cos(Math.PI / 180 * 120 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(Math.PI / 180 * 120 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If

                        If ti1_1 = 56 Then
                            If m_Back_No >= 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                                ' The cycle is 241 frames: a ±90 sway over frames 1-120, then +360
                                ' over frames 121-240. Net turn per cycle is +360, so each cycle
                                ' starts on the same heading.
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
                                ' Dy scales both axes, so the speed is |Dy| whatever the heading.
                                ' Base 90 means Mr = 0 is straight down.
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos(Math.PI / 180 * 90 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 180 * 90 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                            End If
                        End If

                        ' Slot 57 runs the same code as slot 56. The stage 1 schedule places slot
                        ' 56 but never slot 57.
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
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos(Math.PI / 180 * 90 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 180 * 90 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                            End If
                        End If

                    End If

                End If
            End If

            ' Stage 2 patterns. The 0-19 and 30-43 blocks step X by Dx and Y by Dy along (90 + Mr)
            ' degrees, so the width of the sway comes from Dx and the fall speed from Dy.
            If m_Back_No = 2 Then

                If ti1_1 >= 0 And ti1_1 <= 19 Or ti1_1 >= 34 And ti1_1 <= 38 Or ti1_1 >= 39 And ti1_1 <= 43 Then
                    ' Mr changes only while Py is between -460 and FieldHeight + 160. Outside that band
                    ' the last heading is kept, but the position step below still runs every
                    ' frame.
                    If ch_Teki1_1_Py(ti1_1) >= -460 And ch_Teki1_1_Py(ti1_1) <= FieldHeight + 160 Then

                        ' The cycle is 121 frames: Mr -90, back to 0, +90, back to 0. It swings
                        ' the opposite way from stage 1's matching pattern.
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

                    ' Example with Dx = 3 and Dy = 4. At frame 30, Mr = -90, the angle is 0 and
                    ' the step is (3, 0). At frame 90, Mr = 90, the angle is 180 and the step is
                    ' (-3, 0).
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos((90 + ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 + ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180)

                End If
                If ti1_1 >= 30 And ti1_1 <= 33 Then
                    ' Same sway as slots 0-19, but the heading only starts changing once Py
                    ' reaches 60.
                    If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= FieldHeight + 160 Then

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

                ' Sideways zig-zag driven by Rot1_1, whose cycle is 41 frames long and counts only
                ' while Py is between 60 and FieldHeight + 160. Frames 11-30 step X by -6, which is 20
                ' frames and -120 px. Frames 31-40, the reset frame and frames 1-10 step it by +6,
                ' which is 21 frames and +126 px, so each cycle drifts 6 px right. Before the
                ' first frame 11, the step is whatever Rot1_2 already held.
                If ti1_1 >= 1100 And ti1_1 <= 1400 Then
                    If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= FieldHeight + 160 Then
                        ' Rot1_1 has no lower-bound check before its increment, so a negative
                        ' start just counts up. A value that reaches 41 is zeroed in the same
                        ' call.
                        ch_Teki1_1_Rot1_1(ti1_1) += 1
                        If ch_Teki1_1_Rot1_1(ti1_1) >= 11 And ch_Teki1_1_Rot1_1(ti1_1) <= 20 Then
                            ch_Teki1_1_Rot1_2(ti1_1) = -6
                        End If
                        If ch_Teki1_1_Rot1_1(ti1_1) >= 31 And ch_Teki1_1_Rot1_1(ti1_1) <= 40 Then
                            ch_Teki1_1_Rot1_2(ti1_1) = 6
                        End If
                        If ch_Teki1_1_Rot1_1(ti1_1) >= 41 Then
                            ch_Teki1_1_Rot1_1(ti1_1) = 0
                        End If
                        ' Mr swings here only inside the Py band, but this block's step reads
                        ' Rot1_2 and Dy and never Mr, so the swing does not change its path.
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

                    End If

                    ' Rot1_2 keeps its last value outside the Py band, so the object keeps sliding
                    ' sideways at ±6 px per frame while it falls by Dy.
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Rot1_2(ti1_1)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                End If

                ' This is the same turning path as stage 1 slots 8 to 10: heading -60 plus Mr,
                ' speed factors 3 and 4, and Mr rising by 1 every frame once started.
                If ti1_1 >= 20 And ti1_1 <= 24 Then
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

                        ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(Math.PI / 180 * -60 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(Math.PI / 180 * -60 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                    End If
                End If

                ' Mirror of slots 20 to 24 from a 240-degree base. It uses the same formula as
                ' stage 1 slots 11 to 13.
                If ti1_1 >= 25 And ti1_1 <= 29 Then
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

                        ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(Math.PI / 180 * 240 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(Math.PI / 180 * 240 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                    End If

                End If

                ' Rot1_2 is not changed in this block, so the sideways step stays at whatever
                ' value it already holds while Py advances by Dy.
                If ti1_1 >= 5000 And ti1_1 <= 9000 Then
                    ' As in the 1100-1400 block, Mr swings but the step reads only Rot1_2 and Dy.
                    ' There is no Py band here, so the counter runs on every frame.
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

                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Rot1_2(ti1_1)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                End If
                ' Same as the 5000-9000 block, but the swing starts toward +90. Again only Rot1_2
                ' and Dy move the object.
                If ti1_1 >= 1500 And ti1_1 <= 1900 Then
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

                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Rot1_2(ti1_1)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                End If

                If ti1_1 >= 44 And ti1_1 <= 48 Then
                    If m_Back_No = 2 Then
                        ' The cycle is 180 frames: on the frame the counter reaches 180 the +1 is
                        ' applied and then it resets. Mr therefore rises by 1 every frame without
                        ' a pause, one full turn per 360 frames.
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

                        ' Example: 150 frames in, Mr = 150, the angle is 90 and the step is (0,
                        ' 4). At 330 frames, Mr = 330, the angle is 270 and the step is (0, -4),
                        ' straight up.
                        ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(Math.PI / 180 * -60 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(Math.PI / 180 * -60 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                    End If
                End If
                If ti1_1 >= 49 And ti1_1 <= 53 Then
                    If m_Back_No = 2 Then
                        ' Mirror of slots 44-48: Mr falls by 1 every frame from a 240-degree base.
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

                        ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos(Math.PI / 180 * 240 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(Math.PI / 180 * 240 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                    End If
                End If

                If ti1_1 = 54 Or ti1_1 = 55 Then
                    ' Mr is pinned to 90, so the path is straight down by Dy. Math.Cos(PI / 2)
                    ' returns a tiny nonzero value, so X moves by about Dx * 6e-17, which is
                    ' negligible.
                    ch_Teki1_1_Mr1_1(ti1_1) = 90
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                End If
                ' Stage 2 slot 56 repeats the stage 1 slot 56 path exactly, with Dy scaling both
                ' axes.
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
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos(Math.PI / 180 * 90 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 180 * 90 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                End If
            End If

            If m_Back_No = 3 Then
                If ti1_1 >= 0 And ti1_1 <= 56 Then
                    ' Fixed 90-degree heading: straight down by Dy, with the same negligible X
                    ' term as above.
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(Math.PI / 180 * 90)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 180 * 90)
                End If
            End If

            ' Stage 4 writes 90 into Mr each frame, while stages 3 and 5 use a literal 90 and
            ' leave Mr as it was. The step is about (0, Dy) in all three.
            If m_Back_No = 4 Then
                If ti1_1 >= 0 And ti1_1 <= 56 Then
                    ch_Teki1_1_Mr1_1(ti1_1) = 90
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                End If
            End If

            If m_Back_No = 5 Then
                If ti1_1 >= 0 And ti1_1 <= 56 Then
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(Math.PI / 180 * 90)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 180 * 90)
                End If
            End If

            If m_Back_No = 1 Then
                ' Timed mass explosions use exact equality on m_GameTime, so a slot explodes only
                ' if it is active and moved on that exact frame.
                If m_GameTime = 3800 Then
                    ' Slot 56, spawned at 3460 in stage 1, lies outside both ranges, so neither
                    ' timed blast marks it.
                    If ti1_1 >= 0 And ti1_1 <= 47 Then
                        ch_Teki1_1_BonBon(ti1_1) = 1
                    End If
                End If
                If m_GameTime = 4100 Then
                    ' Slots 48 to 53 are the 3400-3540 side columns. Slots 54 and 55 are covered
                    ' too, although the stage 1 schedule does not place them.
                    If ti1_1 >= 48 And ti1_1 <= 55 Then
                        ch_Teki1_1_BonBon(ti1_1) = 1
                    End If
                End If
            End If

            If m_Back_No = 2 Or m_Back_No = 3 Then
                ' Stages 2 and 3 set off slots 0-52 together at game time 4100.
                If m_GameTime = 4100 Then
                    ' Slots 53 to 56 fall outside this range and are not set off at 4100 in stages
                    ' 2 and 3.
                    If ti1_1 >= 0 And ti1_1 <= 52 Then
                        ch_Teki1_1_BonBon(ti1_1) = 1
                    End If
                End If
            End If

            ' Objects far outside the play area are parked at the horizontal center, at Y =
            ' Er6550, and marked inactive. Y allows 2600 px above but only 470 px below, so
            ' objects can start far above the screen. The hit test below still runs this frame on
            ' the parked coordinates.
            If ch_Teki1_1_Px(ti1_1) <= -600 Or ch_Teki1_1_Px(ti1_1) >= FieldWidth + 600 Or ch_Teki1_1_Py(ti1_1) <= -2600 Or ch_Teki1_1_Py(ti1_1) >= FieldHeight + 470 Then
                ' Example with FieldWidth = 630: an object stays active while -600 < Px < 1230,
                ' and a parked object gets Px 300.
                ch_Teki1_1_Px(ti1_1) = (FieldWidth - 30) / 2
                ch_Teki1_1_Py(ti1_1) = Er6550
                ' With Active at 0, the outer test fails on later calls, so this method does not
                ' move the parked object again.
                ch_Teki1_1_Active(ti1_1) = 0
            End If
            ' The test point is the object's Px + 15, Py + 15. It must lie inside the player box,
            ' X from Jiki Px to Jiki Px + 50 and Y from Jiki Py + 20 to Jiki Py + 80. With the
            ' player at (100, 300), an enemy hits when Px is 85..135 and Py is 305..365.
            If ch_Teki1_1_Px(ti1_1) + 15 <= ch_Jiki1_1_Px + 50 And ch_Teki1_1_Px(ti1_1) + 15 >= ch_Jiki1_1_Px Then
                If ch_Teki1_1_Py(ti1_1) + 15 <= ch_Jiki1_1_Py + 80 And ch_Teki1_1_Py(ti1_1) + 15 >= ch_Jiki1_1_Py + 20 Then
                    ' Both explosion flags are set. Active stays 1 here, so the object keeps
                    ' moving until other code clears it.
                    ch_Teki1_1_BonBon(ti1_1) = 1
                    ' ch_Jiki1_1_BonBon is a single shared flag, so hits from several objects in
                    ' one frame all leave it at 1.
                    ch_Jiki1_1_BonBon = 1
                End If
            End If

        End If
    End Sub
End Class
