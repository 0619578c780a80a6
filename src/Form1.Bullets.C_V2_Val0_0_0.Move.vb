' Steers, moves and retires one family of enemy bullets, held as a 65 by 40 grid of parallel
' arrays, and tests each one against the player's hit box. Each call advances every active slot by
' one step: first a per-slot step counter drt picks or bends the heading dr, using a table chosen
' by m_Back_No and the row k0. Then x and y move along that heading, and slots that leave the
' widened field are parked and deactivated. The loop body shares only the form's fields, so the
' caller is expected to run it once per game step after slots have been filled in.
Imports VB = Microsoft.VisualBasic

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in place on the shared arrays and returns nothing. Within one slot the order is fixed:
    ''' counter and heading first, then position, then the bounds test, then the hit test. The
    ''' movement and hit test therefore always use the heading chosen in this same call. Rows and
    ''' columns never read one another, so the order in which slots are visited does not change the
    ''' result.
    ''' </summary>
    Public Sub MoveTeki1_1_C_V2_Val0_0_0()

        Dim k0 As Integer
        Dim k1 As Integer

        ' The bounds 64 and 39 are written out here, so every array indexed below must be at least
        ' 65 by 40. That gives 2600 slots, and all of them are scanned on every call even when few
        ' are active.
        For k0 = 0 To 64
            ' Columns 0 to 19 and 20 to 39 are treated as two halves of each row. Most steering
            ' blocks below turn the two halves in opposite directions, which gives mirror-image
            ' paths.
            For k1 = 0 To 39
                ' Only the exact value 1 counts as active. Any other value skips steering,
                ' movement and the hit test alike, so an inactive slot costs only this comparison.
                If (ch_Teki1_1_C_V2_Val0_0_0_active(k0, k1) = 1) Then

                    ' m_Back_No chooses which steering table applies. For a value outside 1 to 4,
                    ' or for a row that no block below lists, drt and dr are not touched, and the
                    ' slot keeps flying straight on its current heading.
                    If (m_Back_No = 1) Then
                        ' Rows 14 to 18 run a 401-step cycle. The heading is held at pi/2 for
                        ' counter values 1 to 11, then bends by a fixed step each call through
                        ' 400, and the counter is cleared at 401.
                        If (k0 >= 0 + 14 And k0 <= 0 + 18) Then
                            ' The counter is raised before any test reads it. A slot that starts
                            ' at 0, or that was just cleared at 401, therefore sees 1 on its next
                            ' call and re-enters the hold range.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) += 1
                            If (k1 >= 0 And k1 <= 0 + 19) Then
                                ' With dr = pi/2, Math.Cos is about 6e-17 and Math.Sin is 1, so
                                ' during the hold the slot moves almost only along +y, at dy per
                                ' call.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 11) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.5707963267948966
                                End If
                                ' The bend covers counter values 12 to 74, which is 63 calls. At
                                ' 0.010471975511965976 per call that adds about 0.66 rad on top of
                                ' pi/2.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 12 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 74) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.010471975511965976
                                End If
                                ' This range uses the same step as the one above, so the two act
                                ' as one steady turn. From 12 through 400 that is 389 calls, about
                                ' 4.07 rad in total, which is more than half a turn.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.010471975511965976
                                End If
                                ' On the call where the counter reaches 401, no heading branch
                                ' matches, so the heading does not change. Clearing the counter
                                ' here means the next call snaps dr back to pi/2 and the cycle
                                ' starts over.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                            ' The right half takes the same start angle but the negated step, so
                            ' its heading is pi/2 minus t where the left half has pi/2 plus t.
                            ' Cosine changes sign and sine does not, so the two paths mirror each
                            ' other across a vertical line when dx and dy match.
                            If (k1 >= 0 + 20 And k1 <= 0 + 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 11) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.5707963267948966
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 12 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 74) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                        End If
                        ' VB evaluates And before Or, so each pair of bounds forms one range
                        ' without extra brackets. The four ranges join into rows 19 to 21 and 28
                        ' to 37. And and Or do not short-circuit here, but every operand is a
                        ' plain comparison, so that makes no difference.
                        If (k0 >= 0 + 19 And k0 <= 0 + 21 Or k0 >= 0 + 28 And k0 <= 0 + 31 Or k0 >= 0 + 32 And k0 <= 0 + 34 Or k0 >= 0 + 35 And k0 <= 0 + 37) Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) += 1
                            If (k1 >= 0 And k1 <= 0 + 19) Then
                                ' These rows hold pi/2 for only four calls before they start to
                                ' turn.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 4) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.5707963267948966
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 5 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 14) Then
                                    ' For counter values 5 to 14 the left half swings by
                                    ' 0.03490658503988659 per call, which totals 0.349 rad over 10
                                    ' calls.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.03490658503988659
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 15 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ' The return step is 0.013962634015954637, exactly one
                                    ' twenty-fifth of the swing. The heading is therefore back at
                                    ' pi/2 when the counter reaches 39, and from there it keeps
                                    ' turning the other way until 400.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.013962634015954637
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                            ' This is the mirror of the left half: the same magnitudes with
                            ' opposite signs, so the two halves swing apart and then cross back.
                            If (k1 >= 0 + 20 And k1 <= 0 + 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 4) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.5707963267948966
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 5 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 14) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.03490658503988659
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 15 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.013962634015954637
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                        End If
                        ' Rows 22 to 27 follow the same timing as the block for rows 19 to 37, but
                        ' the signs are swapped half for half. Here the left half swings the way
                        ' the right half does in that block.
                        If (k0 >= 0 + 22 And k0 <= 0 + 27) Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) += 1
                            If (k1 >= 0 And k1 <= 0 + 19) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 4) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.5707963267948966
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 5 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 14) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.03490658503988659
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 15 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.013962634015954637
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                            If (k1 >= 0 + 20 And k1 <= 0 + 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 4) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.5707963267948966
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 5 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 14) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.03490658503988659
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 15 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.013962634015954637
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                        End If
                        ' Rows 42 to 44 use a shorter cycle of 301 calls. The left half starts at
                        ' pi, where the cosine is -1 and the slot heads toward smaller x. The
                        ' right half starts at 0 and heads toward larger x.
                        If (k0 >= 0 + 42 And k0 <= 0 + 44) Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) += 1
                            If (k1 >= 0 And k1 <= 0 + 19) Then
                                ' The opening hold here lasts only three calls, covering counter
                                ' values 1 to 3.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 3) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 3.141592653589793
                                End If
                                ' A step of 0.15707963267948966 over counter values 4 to 13 adds
                                ' up to 1.5708 rad after 10 calls. That carries the left half from
                                ' pi down to pi/2 by the time the counter reaches 13.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 13) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.15707963267948966
                                End If
                                ' After the quick quarter turn, the same direction continues at a
                                ' tenth of the rate until 300. Each call this adds
                                ' 0.015707963267948967, for about 4.5 rad over the remaining 287
                                ' calls.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 14 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 300) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.015707963267948967
                                End If
                                ' The counter is cleared at 301 rather than 401, so this row group
                                ' repeats its pattern sooner than the rows above.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 301) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                            If (k1 >= 0 + 20 And k1 <= 0 + 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 3) Then
                                    ' The right half starts at 0 and climbs by the same steps to
                                    ' pi/2 at counter 13. Since pi minus its heading equals the
                                    ' left half's heading on every call, the two halves stay
                                    ' mirrored.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 0
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 13) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.15707963267948966
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 14 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 300) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.015707963267948967
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 301) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                        End If
                        ' Rows 45 to 47 start the halves at 2.2689280275926285 and
                        ' 0.8726646259971648, which sum to pi. This keeps them mirror images
                        ' across the vertical.
                        If (k0 >= 0 + 45 And k0 <= 0 + 47) Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) += 1
                            If (k1 >= 0 And k1 <= 0 + 19) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 4) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 2.2689280275926285
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 5 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 14) Then
                                    ' Ten calls at 0.08726646259971647 move the left half from
                                    ' 2.269 to 1.396. That is already past pi/2, so after the fast
                                    ' phase the two halves have crossed each other's side.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.08726646259971647
                                End If
                                ' The slow turn from counter 15 to 300 keeps the same direction as
                                ' the fast phase, just at a smaller step.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 15 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 300) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.015707963267948967
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 301) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                            If (k1 >= 0 + 20 And k1 <= 0 + 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 4) Then
                                    ' The right half's start is the left half's start reflected:
                                    ' pi minus 2.2689 gives 0.8727. Every later step is the
                                    ' negated left step.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 0.8726646259971648
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 5 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 14) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.08726646259971647
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 15 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 300) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.015707963267948967
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 301) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                        End If
                        ' In stage 1, row 56 starts the halves at 2.618 and 0.5236. Ten calls at
                        ' 0.10471975511965977 bring both of them to exactly pi/2 at counter 14,
                        ' the first value of the slow range.
                        If (k0 = 0 + 56) Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) += 1
                            If (k1 >= 0 And k1 <= 0 + 19) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 4) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 2.6179938779914944
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 5 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 14) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.10471975511965977
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 15 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 300) Then
                                    ' From counter 15 the halves diverge again from straight +y at
                                    ' 0.020943951023931952 per call. By counter 300 that adds
                                    ' about 5.99 rad.
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.020943951023931952
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 301) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                            If (k1 >= 0 + 20 And k1 <= 0 + 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 4) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 0.5235987755982988
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 5 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 14) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.10471975511965977
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 15 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 300) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.020943951023931952
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 301) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                        End If
                    End If
                    ' Stage 2 uses a three-call hold for every row it steers, then one uniform
                    ' turn up to counter 400.
                    If (m_Back_No = 2) Then
                        ' The ranges 0 to 10, 11 to 13 and 14 to 19 are adjacent, so together with
                        ' the other two ranges this block covers rows 0 to 19, 34 to 38 and 44 to
                        ' 53.
                        If (k0 >= 0 And k0 <= 0 + 10 Or k0 >= 0 + 11 And k0 <= 0 + 13 Or k0 >= 0 + 14 And k0 <= 0 + 19 Or k0 >= 0 + 34 And k0 <= 0 + 38 Or k0 >= 0 + 44 And k0 <= 0 + 53) Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) += 1
                            If (k1 >= 0 And k1 <= 0 + 19) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 3) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.5707963267948966
                                End If
                                ' The step is the same in both turning ranges, so the turn runs
                                ' unbroken from counter 4 through 400. That is 397 calls, about
                                ' 4.16 rad.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 74) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                            If (k1 >= 0 + 20 And k1 <= 0 + 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 3) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.5707963267948966
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 74) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                        End If
                        ' Rows 39 to 43 and row 56 use the same timing as the block above, but
                        ' with the left half turning negative and the right half positive. Their
                        ' halves therefore sweep opposite to those rows.
                        If (k0 >= 0 + 39 And k0 <= 0 + 43 Or k0 = 0 + 56) Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) += 1
                            If (k1 >= 0 And k1 <= 0 + 19) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 3) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.5707963267948966
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 74) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                            If (k1 >= 0 + 20 And k1 <= 0 + 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 3) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.5707963267948966
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 74) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                        End If
                    End If
                    ' In stage 3 the listed ranges form rows 10 to 19, 24 to 33, 44 to 53 and 56.
                    ' All of them share the three-call hold and the mirrored turn of
                    ' 0.010471975511965976 per call.
                    If (m_Back_No = 3) Then
                        If (k0 >= 0 + 10 And k0 <= 0 + 14 Or k0 >= 0 + 15 And k0 <= 0 + 19 Or k0 >= 0 + 24 And k0 <= 0 + 33 Or k0 >= 0 + 44 And k0 <= 0 + 53 Or k0 = 0 + 56) Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) += 1
                            If (k1 >= 0 And k1 <= 0 + 19) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 3) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.5707963267948966
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 74) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                            If (k1 >= 0 + 20 And k1 <= 0 + 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 3) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.5707963267948966
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 74) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                        End If
                        ' Row 54 gives both halves the same negative step, so the row does not
                        ' mirror. All 40 columns curve the same way.
                        If (k0 = 0 + 54) Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) += 1
                            If (k1 >= 0 And k1 <= 0 + 19) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 3) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.5707963267948966
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 74) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                            If (k1 >= 0 + 20 And k1 <= 0 + 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 3) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.5707963267948966
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 74) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                        End If
                        ' Row 55 is the counterpart of row 54: both halves take the positive step
                        ' and curve together in the opposite sense.
                        If (k0 = 0 + 55) Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) += 1
                            If (k1 >= 0 And k1 <= 0 + 19) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 3) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.5707963267948966
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 74) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                            If (k1 >= 0 + 20 And k1 <= 0 + 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 3) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.5707963267948966
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 74) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                        End If
                    End If
                    ' The single values 35 to 41 continue the range 29 to 34, so this block covers
                    ' rows 0 to 3 and 29 to 41.
                    If (m_Back_No = 4) Then
                        If (k0 >= 0 And k0 <= 0 + 3 Or k0 >= 0 + 29 And k0 <= 0 + 34 Or k0 = 0 + 35 Or k0 = 0 + 36 Or k0 = 0 + 37 Or k0 = 0 + 38 Or k0 = 0 + 39 Or k0 = 0 + 40 Or k0 = 0 + 41) Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) += 1
                            If (k1 >= 0 And k1 <= 0 + 19) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 3) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.5707963267948966
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 74) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                            If (k1 >= 0 + 20 And k1 <= 0 + 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 3) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.5707963267948966
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 74) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.010471975511965976
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                        End If
                        ' Rows 24 to 28 start the halves at 1.9198621771937625 and
                        ' 1.2217304763960306, which sum to pi. Each half turns toward the other at
                        ' 0.020943951023931952 per call. The offset of 0.349 rad from pi/2 closes
                        ' after about 16.7 calls, near counter 20, and the halves then cross.
                        If (k0 >= 0 + 24 And k0 <= 0 + 28) Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) += 1
                            If (k1 >= 0 And k1 <= 0 + 19) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 3) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.9198621771937625
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 74) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.020943951023931952
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.020943951023931952
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                            If (k1 >= 0 + 20 And k1 <= 0 + 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 3) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.2217304763960306
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 74) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.020943951023931952
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.020943951023931952
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                        End If
                        ' Row 56 in stage 4 starts closer to vertical, at 1.7453 and 1.3963, with
                        ' a larger step of 0.027925268031909273. The 0.1745 rad gap to pi/2 is
                        ' crossed in about 6.25 calls, between counters 9 and 10.
                        If (k0 = 0 + 56) Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) += 1
                            If (k1 >= 0 And k1 <= 0 + 19) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 3) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.7453292519943295
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 74) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.027925268031909273
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += -0.027925268031909273
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                            If (k1 >= 0 + 20 And k1 <= 0 + 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 3) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) = 1.3962634015954636
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 74) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.027925268031909273
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) <= 0 + 400) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1) += 0.027925268031909273
                                End If
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) >= 0 + 401) Then
                                    ch_Teki1_1_C_V2_Val0_0_0_drt(k0, k1) = 0
                                End If
                            End If
                        End If
                    End If
                    ' dx and dy scale the cosine and sine separately, so they act as per-axis
                    ' speeds rather than one speed. With equal dx and dy the slot moves dx per
                    ' call along dr. A zero dx, as set when parking, stops horizontal motion
                    ' whatever the heading.
                    ch_Teki1_1_C_V2_Val0_0_0_x(k0, k1) += ch_Teki1_1_C_V2_Val0_0_0_dx(k0, k1) * Math.Cos(ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1))
                    ' Positive sine adds to y. Any heading strictly between 0 and pi therefore
                    ' moves the slot toward larger y, and pi/2 does so fastest.
                    ch_Teki1_1_C_V2_Val0_0_0_y(k0, k1) += ch_Teki1_1_C_V2_Val0_0_0_dy(k0, k1) * Math.Sin(ch_Teki1_1_C_V2_Val0_0_0_dr(k0, k1))
                    ' Both edges are inclusive, and the field is widened by 130 on the left and
                    ' right and by 60 on the top and bottom. The horizontal band is also shifted
                    ' by WG. For example, with WG = 0 and FieldWidth = 480, the slot is retired
                    ' once x is at or below -130 or at or above 610.
                    If (ch_Teki1_1_C_V2_Val0_0_0_x(k0, k1) <= -130 + WG Or ch_Teki1_1_C_V2_Val0_0_0_x(k0, k1) >= FieldWidth + WG + 130 Or
                        ch_Teki1_1_C_V2_Val0_0_0_y(k0, k1) <= -60 Or ch_Teki1_1_C_V2_Val0_0_0_y(k0, k1) >= FieldHeight + 60) Then
                        'キャラを消した場合
                        ch_Teki1_1_C_V2_Val0_0_0_x(k0, k1) = FieldWidth + 2550
                        ' VB's / is floating-point division, so an odd FieldHeight yields a half value
                        ' before it is stored.
                        ch_Teki1_1_C_V2_Val0_0_0_y(k0, k1) = (FieldHeight - 10) / 2
                        ' Zeroing dx and dy freezes the parked slot even if it is reactivated
                        ' before new speeds are written.
                        ch_Teki1_1_C_V2_Val0_0_0_dx(k0, k1) = 0
                        ch_Teki1_1_C_V2_Val0_0_0_dy(k0, k1) = 0
                        ' Clearing active is what takes the slot out of later calls. drt and dr
                        ' are not cleared here, so the slot keeps whatever counter and heading it
                        ' had when it left the field.
                        ch_Teki1_1_C_V2_Val0_0_0_active(k0, k1) = 0
                    End If
                    '-------------------------------------------------------------------------------------------
                    If (ch_Teki1_1_C_V2_Val0_0_0_x(k0, k1) > 0) Then
                        ' Only slots with x above 0 reach this test. The test also runs on the
                        ' call in which a slot was just parked, using its parked coordinates. The
                        ' gate passes whenever the player flag ch_Jiki1_1_Active is 1, or whenever
                        ' ch_Jiki1_1_BonBon is still 0.
                        If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                            ' The hit box is offset from the player's position: x from Px+20 to
                            ' Px+50 (30 wide) and y from Py+30 to Py+70 (40 tall), all edges
                            ' inclusive. A slot at exactly Px+20, Py+30 counts as a hit.
                            If (ch_Teki1_1_C_V2_Val0_0_0_x(k0, k1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V2_Val0_0_0_x(k0, k1) <= ch_Jiki1_1_Px + 50) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_y(k0, k1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V2_Val0_0_0_y(k0, k1) <= ch_Jiki1_1_Py + 70) Then
                                    ' Only the flag is set. The slot stays active and keeps
                                    ' moving, and this method never sets ch_Jiki1_1_BonBon back to
                                    ' 0. Several hits in one call leave the same result as one.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                    '-------------------------------------------------------------------------------------------
                End If
            Next k1
        Next k0

    End Sub

End Class
