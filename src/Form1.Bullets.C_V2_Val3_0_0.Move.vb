' Advances every active enemy bullet in a 65 by 40 grid by one frame, then checks it against the
' player's box. Per-slot parallel arrays hold the state: an active flag, position x and y,
' per-axis speeds dx and dy, a heading dr in radians and a tick counter drt. m_Back_No selects
' which rows steer. In those rows drt drives a repeating cycle: the heading is reset, then turned
' a fixed step each frame, with the left half of the columns turning opposite to the right half.
' After steering, each bullet moves, is dropped once it leaves the widened field, and may set
' ch_Jiki1_1_BonBon.
Imports System.Math
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Resources
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Meant to run once per frame, because every turn and move below is a fixed step per call with
    ''' no elapsed time.
    ''' </summary>
    Sub MoveTeki1_1_C_V2_Val3_0_0()
        ' Rows 0 to 64 and columns 0 to 39 match the bounds these arrays must have. Slots whose
        ' active flag is not 1 are skipped entirely, so their state is not touched.
        For i = 0 To 64
            For j = 0 To 39
                If ch_Teki1_1_C_V2_Val3_0_0_active(i, j) = 1 Then
                    ' Only the rows named under the current m_Back_No (1 to 4) steer. Every other
                    ' active row keeps its dr and flies straight, and any other m_Back_No value
                    ' steers nothing.
                    If m_Back_No = 1 Then
                        ' VB's And binds tighter than Or, so this reads (35 to 37) Or 56. Row 56
                        ' steers here just like rows 35 to 37.
                        If i >= 35 And i <= 37 Or i = 56 Then
                            ' drt rises by one each frame and sets the phase of the cycle. This
                            ' method leaves drt unchanged when it drops a bullet below.
                            ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) += 1
                            ' Columns 0 to 19 and 20 to 39 use the same ticks but opposite turn
                            ' signs, so the two halves curve as mirror images.
                            If j >= 0 And j <= 19 Then
                                ' For ticks 1 to 4 the heading is held at PI/2, where Cos is 0 and
                                ' Sin is 1. The bullet therefore moves by dy along y only.
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 4 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) = PI / 2
                                ' This band and the next add the same step, so the turn is steady
                                ' from tick 5 to tick 400. That is 396 frames at 1 degree each, or
                                ' 396 degrees in total.
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 5 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += PI / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += PI / 180
                                ' At tick 401 dr does not change and the counter returns to 0. On
                                ' the next frame the counter reads 1 and the heading snaps back to
                                ' PI/2, so the cycle lasts 401 frames.
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 4 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) = PI / 2
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 5 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= PI / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= PI / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Rows 45 to 47 start tilted, not straight down. The left half starts at
                        ' 70 degrees and turns down from there; the right half starts at 110
                        ' degrees and turns up.
                        If i >= 45 And i <= 47 Then
                            ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                ' At 70 degrees, Cos is about 0.342 and Sin about 0.940. Each
                                ' frame x therefore changes by 0.342 times dx and y by 0.940 times
                                ' dy.
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 4 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) = PI * 70 / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 5 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= PI / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= PI / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                            End If
                            If j >= 20 And j <= 39 Then
                                ' 110 degrees mirrors 70 degrees about PI/2. Cos is about -0.342,
                                ' so x moves the other way for the same dx.
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 4 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) = PI * 110 / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 5 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += PI / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += PI / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If
                    ' In stages 2 to 4 the hold lasts ticks 1 to 3, and turning runs from tick 4
                    ' to 400, which is 397 frames.
                    If m_Back_No = 2 Then
                        If i >= 30 And i <= 33 Then
                            ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) = PI / 2
                                ' At 0.8 degrees per frame over 397 frames, the total turn is
                                ' 317.6 degrees before the reset.
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= PI * 0.8 / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= PI * 0.8 / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) = PI / 2
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += PI * 0.8 / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += PI * 0.8 / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' In this stage row 56 turns the left half upward and the right half
                        ' downward, the reverse of rows 30 to 33.
                        If i = 56 Then
                            ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) = PI / 2
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += PI / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += PI / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) = PI / 2
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= PI / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= PI / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If
                    If m_Back_No = 3 Then
                        If i >= 44 And i <= 46 Then
                            ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) = PI / 2
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += PI / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += PI / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) = PI / 2
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= PI / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= PI / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Row 56 turns slowly here: 0.3 degrees times 397 frames gives about 119.1
                        ' degrees per cycle.
                        If i = 56 Then
                            ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) = PI / 2
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= PI * 0.3 / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= PI * 0.3 / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) = PI / 2
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += PI * 0.3 / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += PI * 0.3 / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If
                    ' Rows 35 and 36 repeat the stage 2 pattern for rows 30 to 33, with a 3-tick
                    ' hold and 0.8 degrees per frame.
                    If m_Back_No = 4 Then
                        If i = 35 Or i = 36 Then
                            ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) = PI / 2
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= PI * 0.8 / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= PI * 0.8 / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 3 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) = PI / 2
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 74 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += PI * 0.8 / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 400 Then ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += PI * 0.8 / 180
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 401 Then ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If
                    ' dx scales only the cosine and dy only the sine. With dx different from dy
                    ' the path is stretched on one axis: for example, dx = 2 and dy = 4 at 45
                    ' degrees move about 1.41 in x and 2.83 in y.
                    ch_Teki1_1_C_V2_Val3_0_0_x(i, j) += ch_Teki1_1_C_V2_Val3_0_0_dx(i, j) * Cos(ch_Teki1_1_C_V2_Val3_0_0_dr(i, j))
                    ch_Teki1_1_C_V2_Val3_0_0_y(i, j) += ch_Teki1_1_C_V2_Val3_0_0_dy(i, j) * Sin(ch_Teki1_1_C_V2_Val3_0_0_dr(i, j))
                    ' The drop zone lies 630 units past each side edge, both shifted by WG, and 60
                    ' units past the top and bottom edges. For example, with FieldWidth 640 and WG
                    ' 0, a bullet survives while x is between -630 and 1270, exclusive.
                    If ch_Teki1_1_C_V2_Val3_0_0_x(i, j) <= -630 + WG Or ch_Teki1_1_C_V2_Val3_0_0_x(i, j) >= FieldWidth + WG + 630 _
                     Or ch_Teki1_1_C_V2_Val3_0_0_y(i, j) <= -60 Or ch_Teki1_1_C_V2_Val3_0_0_y(i, j) >= FieldHeight + 60 Then
                        ' A dropped bullet is parked at x = FieldWidth + 2550 at mid-height. For
                        ' example, y = 235 when FieldHeight is 480. Its speed is set to zero, and it is
                        ' skipped while active is 0.
                        ch_Teki1_1_C_V2_Val3_0_0_x(i, j) = FieldWidth + 2550
                        ch_Teki1_1_C_V2_Val3_0_0_y(i, j) = (FieldHeight - 10) / 2
                        ch_Teki1_1_C_V2_Val3_0_0_dx(i, j) = 0
                        ch_Teki1_1_C_V2_Val3_0_0_dy(i, j) = 0
                        ch_Teki1_1_C_V2_Val3_0_0_active(i, j) = 0
                    End If

                    ' The hit test runs even on the frame a bullet is dropped, at its parked x,
                    ' which is positive. The x > 0 gate skips any bullet at or left of zero.
                    If ch_Teki1_1_C_V2_Val3_0_0_x(i, j) > 0 Then
                        ' The box is tested when the player's active flag is 1 or when
                        ' ch_Jiki1_1_BonBon is still 0.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box spans Px+20 to Px+50 across and Py+30 to Py+70 down,
                            ' both ends inclusive.
                            If ch_Teki1_1_C_V2_Val3_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V2_Val3_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V2_Val3_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ' The bullet stays active after a hit, so it can set the flag
                                    ' again on later frames. This method never sets the flag back
                                    ' to 0.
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
