' Advances every active bullet in a 65 by 40 grid of slots by one step. For the current m_Back_No,
' listed rows get a three-phase turning schedule driven by a per-slot call counter. Each bullet
' then moves along its angle, is parked and deactivated once it leaves the padded field, and sets
' a hit flag when it lands inside the player's box. Row index w_i picks which schedule applies, if
' any, and the column halves 0-19 and 20-39 usually turn in mirrored directions. Per slot, the
' _drt counter, _dr angle, _x/_y position, _dx/_dy speeds and _active flag arrays are all read and
' written here, along with ch_Jiki1_1_BonBon. Each call advances every schedule by exactly one
' step, so all timings below are counted in calls.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing; its whole effect is on the shared slot arrays and
    ''' the hit flag. The loop bounds are fixed, so every ch_Teki1_1_BW_V2_Val1_0_0_* array must
    ''' accept indexes up to (64, 39), or an IndexOutOfRangeException is thrown.
    ''' </summary>
    Public Sub MoveTeki1_1_BW_V2_Val1_0_0()
        Dim w_i As Integer
        Dim w_j As Integer

        ' w_i picks the row, which decides the turn schedule; w_j picks the column, whose half
        ' decides the turn direction.
        For w_i = 0 To 64
            For w_j = 0 To 39

                ' Inactive slots are skipped entirely: their counters do not advance, they do not
                ' move and they cannot hit the player.
                If ch_Teki1_1_BW_V2_Val1_0_0_active(w_i, w_j) = 1 Then

                    ' At most one m_Back_No block runs, since it is a single value; for values
                    ' other than 1 to 4 no slot turns and every bullet keeps its current angle.
                    ' Within each block the row sets do not overlap, so a slot's counter advances
                    ' at most once per call.
                    If m_Back_No = 1 Then

                        ' Rows listed here turn in opposite directions in each column half. Rows
                        ' not named in any set of this block keep a fixed _dr and travel in a
                        ' straight line.
                        If (w_i >= 19 And w_i <= 21) Or (w_i = 28 Or w_i = 31) Or (w_i >= 32 And w_i <= 34) Or (w_i >= 35 And w_i <= 37) Or (w_i >= 38 And w_i <= 41) Or (w_i >= 42 And w_i <= 44) Then
                            ' The counter is incremented before the phase tests, so a counter at
                            ' 0, as after a reset, enters phase one on this same call.
                            ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) += 1
                            ' The two column tests cover 0-19 and 20-39, so every w_j from the
                            ' loop falls in exactly one half.
                            If w_j >= 0 And w_j <= 19 Then
                                ' Phase one, counter 1 to 3: the angle is forced to
                                ' 4.363323129985823 rad (250 degrees) on three consecutive calls,
                                ' discarding whatever angle the bullet had. With dx = dy = 4 the
                                ' bullet moves about (-1.37, -3.76) per call, since cos is about
                                ' -0.342 and sin about -0.940.
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 4.363323129985823
                                ' Phase two, counter 4 to 23: a sharp turn of 7.5 degrees per call
                                ' for 20 calls, 150 degrees in total, which leaves the angle at
                                ' 100 degrees.
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.1308996938995747
                                ' Phase three, counter 24 to 300: a slow turn of 0.9 degrees per
                                ' call for 277 calls, about 249.3 degrees more, so the angle ends
                                ' near -149.3 degrees. No wrapping is done, and Cos and Sin do not
                                ' need it.
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.015707963267948967
                                ' At 301 the counter drops to 0 with no angle change on this call.
                                ' On the next call the counter is 1 and the bullet snaps back to
                                ' its start angle, so the whole schedule repeats every 301 calls
                                ' while the slot stays active.
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If

                            ' Columns 20 to 39 mirror columns 0 to 19. They start at 290 degrees,
                            ' which has the same sine as 250 degrees and the negated cosine, and
                            ' they turn the other way by equal steps. Their x motion is therefore
                            ' reflected while their y motion matches.
                            If w_j >= 20 And w_j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 5.061454830783555
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.1308996938995747
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.015707963267948967
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If
                        End If

                        ' Unlike the rows above, both column halves here use the same 290-degree
                        ' start and increasing angle, so all 40 columns of these rows curve the
                        ' same way.
                        If (w_i >= 22 And w_i <= 24) Or w_i = 30 Then
                            ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) += 1
                            If w_j >= 0 And w_j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 5.061454830783555
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.1308996938995747
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.015707963267948967
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If

                            If w_j >= 20 And w_j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 5.061454830783555
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.1308996938995747
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.015707963267948967
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If
                        End If

                        ' Both halves use the 250-degree start and decreasing angle, the opposite
                        ' of rows 22-24 and 30.
                        If (w_i >= 25 And w_i <= 27) Or w_i = 29 Then
                            ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) += 1
                            If w_j >= 0 And w_j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 4.363323129985823
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.1308996938995747
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.015707963267948967
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If

                            If w_j >= 20 And w_j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 4.363323129985823
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.1308996938995747
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.015707963267948967
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If
                        End If

                        ' Same mirrored pattern as the first set, but phase two uses 8-degree
                        ' steps, so the sharp turn totals 160 degrees instead of 150.
                        If w_i >= 45 And w_i <= 47 Then
                            ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) += 1
                            If w_j >= 0 And w_j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 4.363323129985823
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.13962634015954636
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.015707963267948967
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If

                            If w_j >= 20 And w_j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 5.061454830783555
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.13962634015954636
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.015707963267948967
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If
                        End If

                        ' Row 56 gets exactly the same schedule as rows 45 to 47.
                        If w_i = 56 Then
                            ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) += 1
                            If w_j >= 0 And w_j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 4.363323129985823
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.13962634015954636
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.015707963267948967
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If

                            If w_j >= 20 And w_j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 5.061454830783555
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.13962634015954636
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.015707963267948967
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If
                        End If

                    End If

                    If m_Back_No = 2 Then
                        ' A single mirrored set using the 8-degree schedule, shared by rows 11-13,
                        ' 30-33, 39-43 and 56.
                        If (w_i >= 11 And w_i <= 13) Or (w_i >= 30 And w_i <= 33) Or (w_i >= 39 And w_i <= 43) Or w_i = 56 Then
                            ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) += 1
                            If w_j >= 0 And w_j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 4.363323129985823
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.13962634015954636
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.015707963267948967
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If

                            If w_j >= 20 And w_j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 5.061454830783555
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.13962634015954636
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.015707963267948967
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If
                        End If

                    End If

                    ' Two row sets: the 8-degree schedule for rows 20-23, 44-46 and 53, and a
                    ' separate, tighter one for row 56.
                    If m_Back_No = 3 Then

                        If (w_i >= 20 And w_i <= 23) Or (w_i >= 44 And w_i <= 46) Or w_i = 53 Then
                            ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) += 1
                            If w_j >= 0 And w_j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 4.363323129985823
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.13962634015954636
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.015707963267948967
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If

                            If w_j >= 20 And w_j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 5.061454830783555
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.13962634015954636
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.015707963267948967
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If
                        End If

                        ' Row 56 here starts at 220 degrees (320 for the right half). It turns 14
                        ' degrees per call for counter 4 to 13, only 10 calls and 140 degrees in
                        ' total, then 1 degree per call from 14 to 300.
                        If w_i = 56 Then
                            ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) += 1
                            If w_j >= 0 And w_j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 3.839724354387525
                                ' Phase two ends at 13 rather than 23, so phase three runs 287
                                ' calls; the left-half angle ends at 220 - 140 - 287 = -207
                                ' degrees.
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 13 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.24434609527920614
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 14 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.017453292519943295
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If

                            If w_j >= 20 And w_j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 5.585053606381854
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 13 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.24434609527920614
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 14 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.017453292519943295
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If
                        End If
                    End If

                    ' Three row sets with three different schedules. Rows 4-23, 35, 38-55 and
                    ' 57-64 are not listed and fly straight.
                    If m_Back_No = 4 Then

                        ' Rows 0 to 3 start at 220/320 degrees and turn 7 degrees per call for 20
                        ' calls, 140 degrees in total, then 1 degree per call.
                        If w_i >= 0 And w_i <= 3 Then
                            ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) += 1
                            If w_j >= 0 And w_j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 3.839724354387525
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.12217304763960307
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.017453292519943295
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If

                            If w_j >= 20 And w_j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 5.585053606381854
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.12217304763960307
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.017453292519943295
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If
                        End If

                        ' Rows 24 to 28 start at 230/310 degrees and turn 7 degrees per call.
                        ' Phase three is only 0.3 degrees per call, so their final drift is about
                        ' 83.1 degrees over 277 calls.
                        If w_i >= 24 And w_i <= 28 Then
                            ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) += 1
                            If w_j >= 0 And w_j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 4.014257279586958
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.12217304763960307
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.005235987755982988
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If

                            If w_j >= 20 And w_j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 5.410520681182422
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.12217304763960307
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.005235987755982988
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If
                        End If

                        ' Same schedule as rows 45-47 in the m_Back_No = 1 block: a 250/290-degree
                        ' start, 8-degree steps, then 0.9-degree steps.
                        If (w_i >= 29 And w_i <= 34) Or w_i = 36 Or w_i = 37 Or w_i = 56 Then
                            ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) += 1
                            If w_j >= 0 And w_j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 4.363323129985823
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.13962634015954636
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) -= 0.015707963267948967
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If

                            If w_j >= 20 And w_j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) = 5.061454830783555
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.13962634015954636
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j) += 0.015707963267948967
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(w_i, w_j) = 0
                            End If
                        End If

                    End If

                    ' Position advances along _dr after any turning, so this call already uses the
                    ' newly set angle. _dx scales the cosine and _dy the sine separately. Equal
                    ' values give a constant speed along the angle, unequal ones stretch the path
                    ' along one axis, and a slot with both at 0 does not move.
                    ch_Teki1_1_BW_V2_Val1_0_0_x(w_i, w_j) += ch_Teki1_1_BW_V2_Val1_0_0_dx(w_i, w_j) * Math.Cos(ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j))
                    ch_Teki1_1_BW_V2_Val1_0_0_y(w_i, w_j) += ch_Teki1_1_BW_V2_Val1_0_0_dy(w_i, w_j) * Math.Sin(ch_Teki1_1_BW_V2_Val1_0_0_dr(w_i, w_j))

                    ' The bounds are padded by 330 units beyond each side horizontally, shifted by
                    ' WG, and by 60 units vertically, so bullets are retired only once well off
                    ' the field. A value exactly on a bound counts as out.
                    If ch_Teki1_1_BW_V2_Val1_0_0_x(w_i, w_j) <= -330 + WG Or ch_Teki1_1_BW_V2_Val1_0_0_x(w_i, w_j) >= FieldWidth + WG + 330 Or ch_Teki1_1_BW_V2_Val1_0_0_y(w_i, w_j) <= -60 Or ch_Teki1_1_BW_V2_Val1_0_0_y(w_i, w_j) >= FieldHeight + 60 Then
                        ' Retired slots are parked at a fixed spot far to the right with zero
                        ' speed; _dr and _drt keep their last values here.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(w_i, w_j) = FieldWidth + 2550
                        ch_Teki1_1_BW_V2_Val1_0_0_y(w_i, w_j) = (FieldHeight - 10) / 2
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(w_i, w_j) = 0
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(w_i, w_j) = 0
                        ' Clearing the active flag stops all updates to this slot from the next
                        ' call on. This call still runs the hit test below using the parked
                        ' position.
                        ch_Teki1_1_BW_V2_Val1_0_0_active(w_i, w_j) = 0
                    End If

                    ' Only bullets with a positive x are tested for a hit.
                    If ch_Teki1_1_BW_V2_Val1_0_0_x(w_i, w_j) > 0 Then
                        ' The test is skipped only when the player is not active and BonBon is
                        ' already nonzero. An active player is always tested, even if already
                        ' flagged.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is offset from Px, Py: x from Px+20 to Px+50 and y from
                            ' Py+30 to Py+70, both inclusive, giving 30 by 40 units. For example,
                            ' with Px = 100 and Py = 200, a bullet at (130, 250) hits and one at
                            ' (151, 250) misses.
                            If ch_Teki1_1_BW_V2_Val1_0_0_x(w_i, w_j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_V2_Val1_0_0_x(w_i, w_j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_y(w_i, w_j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_V2_Val1_0_0_y(w_i, w_j) <= ch_Jiki1_1_Py + 70 Then
                                    ' A hit only sets the flag. The bullet stays active and keeps
                                    ' moving, so it can set the flag again on later calls while it
                                    ' is inside the box.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If

            Next
        Next
    End Sub

End Class
