' Advances a 65 by 40 grid of bullet slots by one step each time the single method here is called.
' For each slot whose active flag is 1, the method may first update a per-slot counter and
' heading, depending on m_Back_No and the row index. It then moves the slot along that heading,
' retires slots that leave an enlarged field, and tests the slot against a rectangle placed
' relative to ch_Jiki1_1_Px and ch_Jiki1_1_Py. The x, y, dx, dy, dr, drt and active arrays are
' indexed together and must all cover at least 0..64 by 0..39. Steering runs before movement, so a
' heading changed in a call is used in that same call.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call advances every active slot by one tick of its counter and one movement step, so
    ''' the turn rates below are per call. The method reads m_Back_No, FieldWidth, FieldHeight, WG
    ''' and the ch_Jiki1_1 fields, and writes only the bullet arrays and ch_Jiki1_1_BonBon.
    ''' </summary>
    Public Sub MoveTeki1_1_C_V2_Val2_0_0()
        ' The outer index lc01 picks the row, which selects a steering pattern. The inner index
        ' lc02 splits each row into two halves of 20 slots that turn in opposite directions.
        For lc01 As Integer = 0 To 64
            For lc02 As Integer = 0 To 39
                ' Slots whose flag is anything but 1 are skipped entirely. Their counter, heading
                ' and position stay frozen, and they are never hit-tested.
                If ch_Teki1_1_C_V2_Val2_0_0_active(lc01, lc02) = 1 Then
                    ' At most one of the four m_Back_No blocks runs per call. For any other value
                    ' of m_Back_No, and for rows not named in the block that runs, the heading is
                    ' left as it is and the slot flies straight.
                    If m_Back_No = 1 Then
                        ' In VB And binds tighter than Or, so this reads as a union of ranges:
                        ' rows 35 to 44 as one run, plus row 56. Or and And do not short-circuit
                        ' here, but every operand is a plain comparison, so that changes nothing.
                        If lc01 >= 35 And lc01 <= 37 Or lc01 >= 38 And lc01 <= 41 Or lc01 >= 42 And lc01 <= 44 Or lc01 = 56 Then
                            ' The counter rises by one before any range test. A counter at 0
                            ' becomes 1 here and takes the start heading in the same call.
                            ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) += 1
                            ' Slots 0 to 19 turn with dr decreasing. Slots 20 to 39 below start
                            ' from the same heading and mirror them with dr increasing.
                            If lc02 >= 0 And lc02 <= 19 Then
                                ' For counter values 1 to 4 the heading is held at π/2. Cos is
                                ' zero there, up to rounding, so the slot moves only along y, by
                                ' dy.
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 4 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) = Math.PI / 2
                                End If
                                ' The 5 to 74 band and the 75 to 400 band apply the same 0.8
                                ' degree step, so together they turn the heading over 396 calls.
                                ' That is 396 × 0.8 = 316.8 degrees, about 5.53 radians, per
                                ' cycle.
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 5 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 74 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) -= (Math.PI / 180) * 0.8
                                End If
                                ' This band is identical to the one above, so moving the 74/75
                                ' boundary does not change the path. Only the 4/5 and 400/401
                                ' limits do.
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) -= (Math.PI / 180) * 0.8
                                End If
                                ' At 401 only the counter is cleared, and the heading keeps its
                                ' last value for this call. The next call's increment makes the
                                ' counter 1 again, which snaps the heading back to π/2. One full
                                ' cycle is therefore 401 calls.
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) = 0
                                End If
                            End If
                            ' This half mirrors the one above: it uses the same counter schedule,
                            ' but the heading grows by 0.8 degrees per call.
                            If lc02 >= 20 And lc02 <= 39 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 4 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) = Math.PI / 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 5 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 74 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) += (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) += (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) = 0
                                End If
                            End If
                        End If
                        ' Rows 45 to 47 use wider start angles and a faster turn. The first half
                        ' starts at 110 degrees and decreases, and the second starts at 70 degrees
                        ' and increases, by 1 degree per call. Over counters 5 to 400 that is 396
                        ' degrees, so the first half ends at 110 − 396 = −286 degrees, more than a
                        ' full turn.
                        If lc01 >= 45 And lc01 <= 47 Then
                            ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) += 1
                            If lc02 >= 0 And lc02 <= 19 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 4 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) = (Math.PI / 180) * 110
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 5 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 74 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) -= (Math.PI / 180) * 1
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) -= (Math.PI / 180) * 1
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) = 0
                                End If
                            End If
                            If lc02 >= 20 And lc02 <= 39 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 4 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) = (Math.PI / 180) * 70
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 5 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 74 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) += (Math.PI / 180) * 1
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) += (Math.PI / 180) * 1
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) = 0
                                End If
                            End If
                        End If
                    End If
                    ' In this block and the later ones, the start heading is held only for
                    ' counters 1 to 3. Turning runs from 4 to 400, which is 397 steps of 0.8
                    ' degrees, or 317.6 degrees per cycle.
                    If m_Back_No = 2 Then
                        ' This covers rows 11 to 13, 30 to 33 and 56. Unlike the m_Back_No = 1
                        ' pattern, slots 0 to 19 here turn with dr increasing and slots 20 to 39
                        ' with dr decreasing.
                        If lc01 >= 11 And lc01 <= 13 Or lc01 >= 30 And lc01 <= 33 Or lc01 = 56 Then
                            ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) += 1
                            If lc02 >= 0 And lc02 <= 19 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) = Math.PI / 2
                                End If
                                ' Counter 4 already turns here, one call earlier than in the
                                ' m_Back_No = 1 pattern.
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 74 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) += (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) += (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) = 0
                                End If
                            End If
                            If lc02 >= 20 And lc02 <= 39 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) = Math.PI / 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 74 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) -= (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) -= (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) = 0
                                End If
                            End If
                        End If
                        ' Rows 39 to 43 use the same timing but the opposite pairing: slots 0 to
                        ' 19 decrease dr and slots 20 to 39 increase it. These rows do not overlap
                        ' the rows tested above, so no slot has its counter advanced twice in one
                        ' call.
                        If lc01 >= 39 And lc01 <= 43 Then
                            ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) += 1
                            If lc02 >= 0 And lc02 <= 19 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) = Math.PI / 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 74 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) -= (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) -= (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) = 0
                                End If
                            End If
                            If lc02 >= 20 And lc02 <= 39 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) = Math.PI / 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 74 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) += (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) += (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) = 0
                                End If
                            End If
                        End If
                    End If
                    ' With m_Back_No = 3, row 56 is handled apart from the other rows and turns
                    ' the opposite way to rows 44 to 46.
                    If m_Back_No = 3 Then
                        ' For rows 44 to 46, slots 0 to 19 decrease dr and slots 20 to 39 increase
                        ' it.
                        If lc01 >= 44 And lc01 <= 46 Then
                            ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) += 1
                            If lc02 >= 0 And lc02 <= 19 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) = Math.PI / 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 74 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) -= (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) -= (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) = 0
                                End If
                            End If
                            If lc02 >= 20 And lc02 <= 39 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) = Math.PI / 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 74 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) += (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) += (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) = 0
                                End If
                            End If
                        End If
                        ' For row 56, slots 0 to 19 increase dr and slots 20 to 39 decrease it,
                        ' the reverse of rows 44 to 46.
                        If lc01 = 56 Then
                            ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) += 1
                            If lc02 >= 0 And lc02 <= 19 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) = Math.PI / 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 74 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) += (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) += (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) = 0
                                End If
                            End If
                            If lc02 >= 20 And lc02 <= 39 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) = Math.PI / 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 74 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) -= (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) -= (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) = 0
                                End If
                            End If
                        End If
                    End If
                    ' This block uses the same 1 to 3 hold and the same 0.8 degree schedule as
                    ' m_Back_No = 2 and 3.
                    If m_Back_No = 4 Then
                        ' The first two ranges meet, so this covers rows 24 to 36 as one run, plus
                        ' row 56. Slots 0 to 19 decrease dr and slots 20 to 39 increase it.
                        If lc01 >= 24 And lc01 <= 28 Or lc01 >= 29 And lc01 <= 36 Or lc01 = 56 Then
                            ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) += 1
                            If lc02 >= 0 And lc02 <= 19 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) = Math.PI / 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 74 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) -= (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) -= (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) = 0
                                End If
                            End If
                            If lc02 >= 20 And lc02 <= 39 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) = Math.PI / 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 74 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) += (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02) += (Math.PI / 180) * 0.8
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(lc01, lc02) = 0
                                End If
                            End If
                        End If
                    End If
                    ' x and y use separate speeds, dx and dy, against the same heading, so unequal
                    ' speeds stretch the path. For example, dr = 0 with dx = 3 moves 3 units along
                    ' x and nothing along y, since Sin(0) is 0.
                    ch_Teki1_1_C_V2_Val2_0_0_x(lc01, lc02) += ch_Teki1_1_C_V2_Val2_0_0_dx(lc01, lc02) * Math.Cos(ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02))
                    ch_Teki1_1_C_V2_Val2_0_0_y(lc01, lc02) += ch_Teki1_1_C_V2_Val2_0_0_dy(lc01, lc02) * Math.Sin(ch_Teki1_1_C_V2_Val2_0_0_dr(lc01, lc02))
                    ' A bullet may go 630 units past either side of the WG-shifted width, and 60
                    ' units past the top or bottom, before it is retired. With WG = 0 and FieldWidth =
                    ' 400, x must stay above -630 and below 1030.
                    If ch_Teki1_1_C_V2_Val2_0_0_x(lc01, lc02) <= -630 + WG _
                    Or ch_Teki1_1_C_V2_Val2_0_0_x(lc01, lc02) >= FieldWidth + WG + 630 _
                    Or ch_Teki1_1_C_V2_Val2_0_0_y(lc01, lc02) <= -60 _
                    Or ch_Teki1_1_C_V2_Val2_0_0_y(lc01, lc02) >= FieldHeight + 60 Then
                        ' A retired bullet is parked 2550 units to the right of FieldWidth with zero
                        ' speed. The hit test below still runs for it in this same frame, at the
                        ' parked position.
                        ch_Teki1_1_C_V2_Val2_0_0_x(lc01, lc02) = FieldWidth + 2550
                        ' / is floating division here, so an odd FieldHeight gives a half unit; for
                        ' example, FieldHeight = 481 parks y at 235.5.
                        ch_Teki1_1_C_V2_Val2_0_0_y(lc01, lc02) = (FieldHeight - 10) / 2
                        ' With dx and dy at zero, a movement step leaves the parked position
                        ' fixed, whatever heading dr still holds.
                        ch_Teki1_1_C_V2_Val2_0_0_dx(lc01, lc02) = 0
                        ch_Teki1_1_C_V2_Val2_0_0_dy(lc01, lc02) = 0
                        ' Clearing the flag makes the check at the top skip this slot from the
                        ' next call on. The counter drt and heading dr are not reset here.
                        ch_Teki1_1_C_V2_Val2_0_0_active(lc01, lc02) = 0
                    End If
                    ' Slots at x of 0 or less are never tested against the rectangle, even when
                    ' the rectangle itself reaches into that range.
                    If ch_Teki1_1_C_V2_Val2_0_0_x(lc01, lc02) > 0 Then
                        ' The test runs when ch_Jiki1_1_Active is 1 or ch_Jiki1_1_BonBon is still
                        ' 0. It is skipped only when both conditions fail.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The rectangle is offset from ch_Jiki1_1_Px and ch_Jiki1_1_Py and has
                            ' inclusive edges. x runs from Px + 20 to Px + 50 and y from Py + 30
                            ' to Py + 70, a box of 30 by 40 units. For Px = 100 and Py = 200, a
                            ' slot at (150, 270) counts and one at (151, 270) does not.
                            If ch_Teki1_1_C_V2_Val2_0_0_x(lc01, lc02) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V2_Val2_0_0_x(lc01, lc02) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_y(lc01, lc02) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V2_Val2_0_0_y(lc01, lc02) <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the flag is set, and the slot keeps its state and flies
                                    ' on. Several slots hitting in one call just set the same
                                    ' value again.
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
