' Arms one inactive slot in a two-dimensional table, where Kazu0 picks a row tied to the anchor
' point ch_Teki1_1_Px/Py(Kazu0) and Kazu1 picks one of 36 directions in that row. The current
' m_Back_No and the Kazu0 row together choose a single branch. That branch sets the start position
' as the anchor plus a fixed offset, sometimes plus weighted ch_Teki1_1_Rt1_n terms, and sets dx,
' dy and the heading dr. The method then clears the slot's counters and marks it active, so a
' caller firing a full ring calls it once for each Kazu1 from 0 to 35.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Kazu0 is the row tied to an anchor and Kazu1 is the direction index. Within any one
    ''' m_Back_No block the Kazu0 ranges never overlap, so at most one position branch runs per
    ''' call. When no branch matches, x, y, dx, dy and dr keep their old values, but the counters
    ''' are still reset and the slot is still activated.
    ''' </summary>
    Sub PutTeki1_1_V36_Val0_0_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' Only a free slot (active = 0) is set up. A call on a slot already in use does nothing,
        ' so a live slot is never moved or re-aimed partway through its flight.
        If ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 0 Then
            ' The m_Back_No values 1 to 4 each have their own block of anchor offsets. Any other
            ' value skips every block and goes straight to the reset at the end.
            If m_Back_No = 1 Then

                ' With m_Back_No = 1 the position branches cover rows 14 to 44. Other rows get no
                ' position here.
                If Kazu0 >= 14 And Kazu0 <= 18 Then
                    ' The offsets fold to Px + 45 and, on the next line, Py + 20. Rows 14 to 18
                    ' use speed 14, while the other rows in this block use 15.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 5
                    ' dx, dy and dr are written only when Kazu1 is in the 0 to 35 range. Outside
                    ' that range they keep their previous values, while x and y above are still
                    ' written.
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ' The heading is 270 degrees plus 10 degrees per index, in radians. Kazu1
                        ' = 0 gives 3π/2 (about 4.712), Kazu1 = 9 gives 360 degrees = 2π, and
                        ' Kazu1 = 35 gives 620 degrees. The 36 indexes are spaced 10 degrees apart
                        ' and so make one full ring.
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

                ' Rows 19 to 21 add a weighted ch_Teki1_1_Rt1_2 term to x and subtract a weighted
                ' ch_Teki1_1_Rt1_3 term from y.
                If Kazu0 >= 19 And Kazu0 <= 21 Then
                    ' The constants fold to Px + 60 + 0.5 × Rt1_2. For example, Rt1_2 = 10 gives
                    ' Px + 65.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 45
                    ' The constants fold to Py + 52 − 4.4 × Rt1_3. With Rt1_3 = 0, y is Py + 52.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 22 - 4.4 * ch_Teki1_1_Rt1_3(Kazu0) + 35
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 15
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 15
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

                ' Rows 22 to 27 share one start point. Rows 22 to 24 sweep their ring the opposite
                ' way from rows 25 to 27.
                If Kazu0 >= 22 And Kazu0 <= 27 Then
                    ' This works out to Px + 55 + 0.8 × Rt1_2 + 2.7 × Rt1_3. The same formula is
                    ' repeated for rows 28 to 31.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                    ' The y offset folds to Py + 61, with no Rt term.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 58
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 15
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 15
                    End If
                    ' This block subtracts the per-index step, so the ring is walked the opposite
                    ' way from the other rows. The full set of headings stays the same, but each
                    ' Kazu1 maps to a different one.
                    If Kazu0 >= 22 And Kazu0 <= 24 Then
                        If 0 <= Kazu1 And Kazu1 <= 35 Then
                            ' With the minus sign, Kazu1 = 9 gives 270 − 90 = 180 degrees (π), and
                            ' Kazu1 = 35 gives −80 degrees.
                            ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# - 10 * Kazu1 * Math.PI / 180.0#
                        End If
                    End If
                    ' Rows 25 to 27 use the usual plus step.
                    If Kazu0 >= 25 And Kazu0 <= 27 Then
                        If 0 <= Kazu1 And Kazu1 <= 35 Then
                            ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                        End If
                    End If
                End If

                ' Rows 28 to 31 reuse the start point of rows 22 to 27. Only row 29 sweeps with
                ' the minus step.
                If Kazu0 >= 28 And Kazu0 <= 31 Then
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 58
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 15
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 15
                    End If
                    ' Rows 28 and 31 use the plus step.
                    If Kazu0 = 28 Or Kazu0 = 31 Then
                        If 0 <= Kazu1 And Kazu1 <= 35 Then
                            ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                        End If
                    End If
                    ' Only row 29 in this group walks its ring in reverse.
                    If Kazu0 = 29 Then
                        If 0 <= Kazu1 And Kazu1 <= 35 Then
                            ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# - 10 * Kazu1 * Math.PI / 180.0#
                        End If
                    End If
                    ' Row 30 uses the plus step, the same as rows 28 and 31.
                    If Kazu0 = 30 Then
                        If 0 <= Kazu1 And Kazu1 <= 35 Then
                            ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                        End If
                    End If
                End If

                ' Rows 32 to 34 are the first in this block to add a third weighted term,
                ' ch_Teki1_1_Rt1_4.
                If Kazu0 >= 32 And Kazu0 <= 34 Then
                    ' This folds to Px + 95 + 0.8 × Rt1_2 + 2.7 × Rt1_3 + 2.2 × Rt1_4.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 80
                    ' The y offset folds to Py + 54.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 + 40
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 15
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 15
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

                ' The three ORed ranges join into one continuous span, rows 35 to 44.
                If (Kazu0 >= 35 And Kazu0 <= 37) Or (Kazu0 >= 38 And Kazu0 <= 41) Or (Kazu0 >= 42 And Kazu0 <= 44) Then
                    ' This folds to Px + 75 + 0.8 × Rt1_2 + 2.7 × Rt1_3 + 2.2 × Rt1_4, which is 20
                    ' less than for rows 32 to 34.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 20 + 40
                    ' The y offset folds to Py + 124.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 + 32 + 78
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 15
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 15
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

            End If

            ' With m_Back_No = 2, rows 0 to 13, 15, 17, 19, 30 to 53 and 56 get a position. Rows
            ' 14, 16, 18, 20 to 29, 54 and 55 do not.
            If m_Back_No = 2 Then

                ' Rows 0 to 10 use speed 14. Every other row in this block uses 15.
                If Kazu0 >= 0 And Kazu0 <= 10 Then
                    ' The offsets fold to Px + 45 and Py + 45.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

                ' Rows 11 to 13 add two weighted terms, ch_Teki1_1_Rt1_2 and ch_Teki1_1_Rt1_3, to
                ' x.
                If Kazu0 >= 11 And Kazu0 <= 13 Then
                    ' This folds to Px + 75 + 1.2 × Rt1_2 + 3 × Rt1_3.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                    ' The y offset folds to Py + 68.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 12 + 35 + 60
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 15
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 15
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

                ' Only the odd rows 15, 17 and 19 are handled. The even rows between them are not
                ' matched in this block.
                If Kazu0 = 15 Or Kazu0 = 17 Or Kazu0 = 19 Then
                    ' The offsets fold to Px + 45 and, on the next line, Py + 32.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 60
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 47
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 15
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 15
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

                ' Rows 30 to 33 use the same x shape as rows 11 to 13 but with different weights.
                If Kazu0 >= 30 And Kazu0 <= 33 Then
                    ' This folds to Px + 75 + 1.1 × Rt1_2 + 3.6 × Rt1_3.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 3.6 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                    ' The y offset folds to Py + 31.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 - 41 + 106
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 15
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 15
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

                ' Two separate spans, rows 34 to 38 and rows 44 to 53, share one plain offset.
                ' Rows 39 to 43 between them have their own branch below.
                If (Kazu0 >= 34 And Kazu0 <= 38) Or (Kazu0 >= 44 And Kazu0 <= 53) Then
                    ' The offsets fold to Px + 50 and Py + 50, with no Rt terms.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 35
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 35
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 15
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 15
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

                ' Rows 39 to 43 fill the gap left by the two spans above.
                If Kazu0 >= 39 And Kazu0 <= 43 Then
                    ' This folds to Px + 75 + 0.8 × Rt1_2 + 3.9 × Rt1_3.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.9 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                    ' The y offset folds to Py + 33.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 25 - 42 + 105
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 15
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 15
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

                ' Row 56 is the only row in this block to use three weighted Rt terms.
                If Kazu0 = 56 Then
                    ' This folds to Px + 77 + 0.9 × Rt1_2 + 2.7 × Rt1_3 + 5.6 × Rt1_4.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 16 + 31 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 5.6 * ch_Teki1_1_Rt1_4(Kazu0) + 62
                    ' The y offset folds to Py + 94.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 + 30 - 47 + 152
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 15
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 15
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

            End If

            ' With m_Back_No = 3, rows 10 to 33 and 44 to 56 get a position, all at speed 14. Rows
            ' 0 to 9 and 34 to 43 do not.
            If m_Back_No = 3 Then

                ' The offsets fold to Px + 55 and Py + 55.
                If Kazu0 >= 10 And Kazu0 <= 14 Then
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 40
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 40
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

                ' Rows 15 to 19 and rows 20 to 23 share the same start formula. They differ only
                ' in which rows sweep their ring in reverse.
                If Kazu0 >= 15 And Kazu0 <= 19 Then
                    ' This folds to Px + 85 + Rt1_2, since the weight on Rt1_2 is 1.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 1 * ch_Teki1_1_Rt1_2(Kazu0) + 70
                    ' The y offset folds to Py + 39.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 + 70
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    ' Row 15 uses the plus step.
                    If Kazu0 = 15 Then
                        If 0 <= Kazu1 And Kazu1 <= 35 Then
                            ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                        End If
                    End If
                    ' Rows 16 and 18 walk the ring in reverse, so Kazu1 = 9 points at 180 degrees
                    ' instead of 360.
                    If Kazu0 = 16 Or Kazu0 = 18 Then
                        If 0 <= Kazu1 And Kazu1 <= 35 Then
                            ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# - 10 * Kazu1 * Math.PI / 180.0#
                        End If
                    End If
                    If Kazu0 = 17 Or Kazu0 = 19 Then
                        If 0 <= Kazu1 And Kazu1 <= 35 Then
                            ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                        End If
                    End If
                End If

                ' The position is the same as for rows 15 to 19, that is Px + 85 + Rt1_2 and Py +
                ' 39.
                If Kazu0 >= 20 And Kazu0 <= 23 Then
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 1 * ch_Teki1_1_Rt1_2(Kazu0) + 70
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 + 70
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    ' Rows 20, 22 and 23 use the plus step. Only row 21 uses the minus step.
                    If Kazu0 = 20 Or Kazu0 = 23 Then
                        If 0 <= Kazu1 And Kazu1 <= 35 Then
                            ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                        End If
                    End If
                    If Kazu0 = 21 Then
                        If 0 <= Kazu1 And Kazu1 <= 35 Then
                            ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# - 10 * Kazu1 * Math.PI / 180.0#
                        End If
                    End If
                    If Kazu0 = 22 Then
                        If 0 <= Kazu1 And Kazu1 <= 35 Then
                            ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                        End If
                    End If
                End If

                ' Rows 24 to 33 share the offsets Px + 55 and Py + 45. Only rows 26 and 27 sweep
                ' in reverse.
                If Kazu0 >= 24 And Kazu0 <= 33 Then
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 80
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 70
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    ' Rows 24, 25 and 30 to 33 use the plus step. Rows 28 and 29 are handled
                    ' separately below with the same plus step.
                    If Kazu0 = 24 Or Kazu0 = 25 Or Kazu0 = 30 Or Kazu0 = 31 Or Kazu0 = 32 Or Kazu0 = 33 Then
                        If 0 <= Kazu1 And Kazu1 <= 35 Then
                            ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                        End If
                    End If
                    ' Rows 26 and 27 walk the ring in reverse.
                    If Kazu0 = 26 Or Kazu0 = 27 Then
                        If 0 <= Kazu1 And Kazu1 <= 35 Then
                            ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# - 10 * Kazu1 * Math.PI / 180.0#
                        End If
                    End If
                    If Kazu0 = 28 Or Kazu0 = 29 Then
                        If 0 <= Kazu1 And Kazu1 <= 35 Then
                            ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                        End If
                    End If
                End If

                ' Rows 44 to 46 are the only rows in this block whose y also depends on an Rt
                ' term.
                If Kazu0 >= 44 And Kazu0 <= 46 Then
                    ' This folds to Px + 105 + 0.9 × Rt1_2.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 90
                    ' This folds to Py + 86 + 3 × Rt1_3.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 26 + 5 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 90
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

                ' Rows 47 to 52 use a single weighted term on x.
                If Kazu0 >= 47 And Kazu0 <= 52 Then
                    ' This folds to Px + 65 + 0.6 × Rt1_2.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 50
                    ' The y offset folds to Py + 86.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 + 66 + 50
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

                ' Row 53 starts above its anchor, because its y offset comes to a negative value.
                If Kazu0 = 53 Then
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                    ' This folds to Py − 7. The x formula on the line above folds to Px + 75 + 0.8
                    ' × Rt1_2 + 3.7 × Rt1_3.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 22 - 40 + 60
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

                ' Rows 54 and 55 share one start point but sweep in opposite directions.
                If Kazu0 = 54 Or Kazu0 = 55 Then
                    ' This folds to Px + 91 + 0.6 × Rt1_2.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 23 + 38 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 76
                    ' The y offset folds to Py + 93.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 + 51 + 72
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    ' Row 54 walks the ring in reverse, while row 55 below uses the plus step.
                    If Kazu0 = 54 Then
                        If 0 <= Kazu1 And Kazu1 <= 35 Then
                            ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# - 10 * Kazu1 * Math.PI / 180.0#
                        End If
                    End If
                    If Kazu0 = 55 Then
                        If 0 <= Kazu1 And Kazu1 <= 35 Then
                            ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                        End If
                    End If
                End If

                ' Row 56 in this block has its own formula, different from row 56 under m_Back_No
                ' 2.
                If Kazu0 = 56 Then
                    ' This folds to Px + 105 + 0.7 × Rt1_2 + 4 × Rt1_3 + 4.2 × Rt1_4.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 4.2 * ch_Teki1_1_Rt1_4(Kazu0) + 90
                    ' This folds to Py − 22, which places the start above the anchor.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 - 38 - 50 + 100
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

            End If

            ' With m_Back_No = 4, rows 0 to 3, 24 to 41 and 56 get a position, all at speed 14.
            ' Rows 4 to 23 and 42 to 55 do not.
            If m_Back_No = 4 Then

                ' The offsets fold to Px + 65 and Py + 26.
                If Kazu0 >= 0 And Kazu0 <= 3 Then
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 50
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 11
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

                ' Rows 24 to 28 carry the largest Rt1_3 weight in this block, 9.
                If Kazu0 >= 24 And Kazu0 <= 28 Then
                    ' This folds to Px + 65 + 1.6 × Rt1_2 + 9 × Rt1_3.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 9 * ch_Teki1_1_Rt1_3(Kazu0) + 50
                    ' This folds to Py − 19.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 36 - 50 + 82
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

                ' Rows 29 to 34 use two weighted terms on x.
                If Kazu0 >= 29 And Kazu0 <= 34 Then
                    ' This folds to Px + 105 + 0.9 × Rt1_2 + 4.7 × Rt1_3, with the trailing −10
                    ' included.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 4.7 * ch_Teki1_1_Rt1_3(Kazu0) + 100 - 10
                    ' The y offset folds to Py + 59.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 - 62 + 160
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

                ' Rows 35 and 36 are the only rows in the whole method that also weigh
                ' ch_Teki1_1_Rt1_5.
                If Kazu0 = 35 Then
                    ' This folds to Px + 115 + 1.1 × Rt1_2 + 3.3 × Rt1_3 + 3.3 × Rt1_4 + 4.6 ×
                    ' Rt1_5.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 3.3 * ch_Teki1_1_Rt1_3(Kazu0) + 3.3 * ch_Teki1_1_Rt1_4(Kazu0) + 4.6 * ch_Teki1_1_Rt1_5(Kazu0) + 100
                    ' The y offset folds to Py + 52.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 24 - 42 - 37 + 16 + 101
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

                ' Row 36 has the same shape as row 35 but different weights.
                If Kazu0 = 36 Then
                    ' This folds to Px + 115 + 1.7 × Rt1_2 + 3.4 × Rt1_3 + 4.9 × Rt1_4 + 3 ×
                    ' Rt1_5.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 1.7 * ch_Teki1_1_Rt1_2(Kazu0) + 3.4 * ch_Teki1_1_Rt1_3(Kazu0) + 4.9 * ch_Teki1_1_Rt1_4(Kazu0) + 3 * ch_Teki1_1_Rt1_5(Kazu0) + 100
                    ' The y offset folds to Py + 33.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 - 63 - 33 + 74 + 98
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

                ' Row 37 uses two weighted terms on x.
                If Kazu0 = 37 Then
                    ' This folds to Px + 95 + 0.9 × Rt1_2 + 2.4 × Rt1_3.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 2.4 * ch_Teki1_1_Rt1_3(Kazu0) + 80
                    ' The y offset folds to Py + 40.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 + 17 + 62
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

                ' Rows 38 to 41 share the offsets Px + 45 and Py + 45. The even rows sweep in
                ' reverse and the odd rows sweep forward.
                If Kazu0 = 38 Or Kazu0 = 39 Or Kazu0 = 40 Or Kazu0 = 41 Then
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    ' Rows 38 and 40 walk the ring in reverse.
                    If Kazu0 = 38 Or Kazu0 = 40 Then
                        If 0 <= Kazu1 And Kazu1 <= 35 Then
                            ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# - 10 * Kazu1 * Math.PI / 180.0#
                        End If
                    End If
                    If Kazu0 = 39 Or Kazu0 = 41 Then
                        If 0 <= Kazu1 And Kazu1 <= 35 Then
                            ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                        End If
                    End If
                End If

                ' Row 56 under this m_Back_No has its own offsets.
                If Kazu0 = 56 Then
                    ' This folds to Px + 115 + 1.2 × Rt1_2 + 5.1 × Rt1_3.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 5.1 * ch_Teki1_1_Rt1_3(Kazu0) + 100
                    ' The y offset folds to Py + 76.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 34 - 44 + 174
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    If 0 <= Kazu1 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 270 * Math.PI / 180.0# + 10 * Kazu1 * Math.PI / 180.0#
                    End If
                End If

            End If

            ' drt always starts at zero radians, whichever branch ran or if none did.
            ch_Teki1_1_V36_Val0_0_1_drt(Kazu0, Kazu1) = 0 * Math.PI / 180.0#

            ' The counters are cleared so a reused slot does not carry counts over from its
            ' previous use.
            ch_Teki1_1_V36_Val0_0_1_acnt(Kazu0, Kazu1) = 0
            ' The counters bonbon and bonbon_cnt are zeroed together with acnt.
            ch_Teki1_1_V36_Val0_0_1_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_1_bonbon_cnt(Kazu0, Kazu1) = 0
            ' The slot is marked active only after every field has been written. From then on the
            ' guard at the top ignores further calls for this Kazu0 and Kazu1 until something sets
            ' active back to 0.
            ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub

End Class
