' Advances per-enemy step counters that raise and lower other per-enemy values, with each routine
' working on array index ti1_1 and each call counting as one step. The Kaihei2_* routines share
' ch_Teki1_1_Rt1_1 as their step counter. They raise a chain of values, starting at
' ch_Teki1_1_Rt1_2, one at a time in 10-step bursts, then lower them in reverse order, so each
' value ends the cycle where it began. Kaihei9_10, Tama1_1_KakuDo2 and Enkei1_1_KakuDo2 each keep
' their own counter and swing or wrap a single value. While ch_Teki1_1_Py for that index is
' outside a routine's range, the call does nothing, so the cycle pauses rather than resets.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs an 81-step cycle on two values. If Rt1_2 and Rt1_3 start at 0, calls 1–10 take Rt1_2 to
    ''' 10, calls 21–30 take Rt1_3 to 10, calls 41–50 bring Rt1_3 back to 0 and calls 61–70 bring
    ''' Rt1_2 back to 0.
    ''' </summary>
    Public Sub Teki1_1_Kaihei2_3(ByVal ti1_1 As Integer)
        '２００６年  ５月１７日

        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 860 Then


            ' The increment comes before the range tests, so the first call after a reset is step
            ' 1. Because this counter is shared with the other Kaihei2_* routines, the values
            ' balance only when one routine drives an index through a whole cycle from 0.
            ch_Teki1_1_Rt1_1(ti1_1) += 1

            ' The ranges do not overlap, so at most one value changes per call, and steps 11–20,
            ' 31–40 and 51–60 change nothing.
            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then ch_Teki1_1_Rt1_2(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then ch_Teki1_1_Rt1_3(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then ch_Teki1_1_Rt1_3(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then ch_Teki1_1_Rt1_2(ti1_1) -= 1
            ' The reset comes one step after the last phase, so the counter is set to 0 on step 81
            ' and the next in-range call starts again at 1.
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 Then ch_Teki1_1_Rt1_1(ti1_1) = 0

        End If

    End Sub

    ''' <summary>
    ''' Three values nest the same way: Rt1_2, Rt1_3 and Rt1_4 each rise by 10 in turn, then fall by
    ''' 10 in reverse order, giving a 121-step cycle.
    ''' </summary>
    Public Sub Teki1_1_Kaihei2_4(ByVal ti1_1 As Integer)
        '２００６年  ５月１７日

        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 860 Then


            ch_Teki1_1_Rt1_1(ti1_1) += 1

            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then ch_Teki1_1_Rt1_2(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then ch_Teki1_1_Rt1_3(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then ch_Teki1_1_Rt1_4(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then ch_Teki1_1_Rt1_4(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then ch_Teki1_1_Rt1_3(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then ch_Teki1_1_Rt1_2(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 121 Then ch_Teki1_1_Rt1_1(ti1_1) = 0

        End If

    End Sub

    ''' <summary>
    ''' Four values, Rt1_2 to Rt1_5, follow the same nesting; the last fall ends at step 150 and the
    ''' reset at step 161 closes the cycle.
    ''' </summary>
    Public Sub Teki1_1_Kaihei2_5(ByVal ti1_1 As Integer)
        '２００６年  ５月１７日

        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 860 Then


            ch_Teki1_1_Rt1_1(ti1_1) += 1

            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then ch_Teki1_1_Rt1_2(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then ch_Teki1_1_Rt1_3(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then ch_Teki1_1_Rt1_4(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then ch_Teki1_1_Rt1_5(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then ch_Teki1_1_Rt1_5(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then ch_Teki1_1_Rt1_4(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 121 And ch_Teki1_1_Rt1_1(ti1_1) <= 130 Then ch_Teki1_1_Rt1_3(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 141 And ch_Teki1_1_Rt1_1(ti1_1) <= 150 Then ch_Teki1_1_Rt1_2(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 161 Then ch_Teki1_1_Rt1_1(ti1_1) = 0

        End If

    End Sub

    ''' <summary>
    ''' Five values, Rt1_2 to Rt1_6, rise in turn and fall in reverse, giving a 201-step cycle.
    ''' </summary>
    Public Sub Teki1_1_Kaihei2_6(ByVal ti1_1 As Integer)
        '２００６年  ５月１７日

        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 860 Then


            ch_Teki1_1_Rt1_1(ti1_1) += 1

            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then ch_Teki1_1_Rt1_2(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then ch_Teki1_1_Rt1_3(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then ch_Teki1_1_Rt1_4(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then ch_Teki1_1_Rt1_5(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then ch_Teki1_1_Rt1_6(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then ch_Teki1_1_Rt1_6(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 121 And ch_Teki1_1_Rt1_1(ti1_1) <= 130 Then ch_Teki1_1_Rt1_5(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 141 And ch_Teki1_1_Rt1_1(ti1_1) <= 150 Then ch_Teki1_1_Rt1_4(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 161 And ch_Teki1_1_Rt1_1(ti1_1) <= 170 Then ch_Teki1_1_Rt1_3(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 181 And ch_Teki1_1_Rt1_1(ti1_1) <= 190 Then ch_Teki1_1_Rt1_2(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 201 Then ch_Teki1_1_Rt1_1(ti1_1) = 0

        End If

    End Sub

    ''' <summary>
    ''' Uses its own counter, ch_Teki1_1_Rt1_9, and a Py range that starts lower, at 40.
    ''' </summary>
    Public Sub Teki1_1_Kaihei9_10(ByVal ti1_1 As Integer)
        '２００６年  ７月２０日

        If ch_Teki1_1_Py(ti1_1) >= 40 And ch_Teki1_1_Py(ti1_1) <= 860 Then


            ch_Teki1_1_Rt1_9(ti1_1) += 1

            ' There are no idle gaps and each step is 2, so from a start s, ch_Teki1_1_Rt1_10
            ' reaches s+20 at step 10, s at step 20, s−20 at step 30 and s again at step 40.
            If ch_Teki1_1_Rt1_9(ti1_1) >= 1 And ch_Teki1_1_Rt1_9(ti1_1) <= 10 Then ch_Teki1_1_Rt1_10(ti1_1) += 2
            If ch_Teki1_1_Rt1_9(ti1_1) >= 11 And ch_Teki1_1_Rt1_9(ti1_1) <= 20 Then ch_Teki1_1_Rt1_10(ti1_1) -= 2
            If ch_Teki1_1_Rt1_9(ti1_1) >= 21 And ch_Teki1_1_Rt1_9(ti1_1) <= 30 Then ch_Teki1_1_Rt1_10(ti1_1) -= 2
            If ch_Teki1_1_Rt1_9(ti1_1) >= 31 And ch_Teki1_1_Rt1_9(ti1_1) <= 40 Then ch_Teki1_1_Rt1_10(ti1_1) += 2
            ' Resetting at 41 makes each cycle 41 calls long.
            If ch_Teki1_1_Rt1_9(ti1_1) >= 41 Then ch_Teki1_1_Rt1_9(ti1_1) = 0

        End If

    End Sub

    ''' <summary>
    ''' Seven values, Rt1_2 to Rt1_8, each rise by 10 in turn and fall in reverse. Rt1_8 holds its
    ''' peak from step 130 until it starts falling at step 141, and the reset at step 281 closes the
    ''' cycle.
    ''' </summary>
    Public Sub Teki1_1_Kaihei2_8(ByVal ti1_1 As Integer)
        '２００６年  ５月２４日

        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 860 Then


            ch_Teki1_1_Rt1_1(ti1_1) += 1

            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then ch_Teki1_1_Rt1_2(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then ch_Teki1_1_Rt1_3(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then ch_Teki1_1_Rt1_4(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then ch_Teki1_1_Rt1_5(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then ch_Teki1_1_Rt1_6(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then ch_Teki1_1_Rt1_7(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 121 And ch_Teki1_1_Rt1_1(ti1_1) <= 130 Then ch_Teki1_1_Rt1_8(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 141 And ch_Teki1_1_Rt1_1(ti1_1) <= 150 Then ch_Teki1_1_Rt1_8(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 161 And ch_Teki1_1_Rt1_1(ti1_1) <= 170 Then ch_Teki1_1_Rt1_7(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 181 And ch_Teki1_1_Rt1_1(ti1_1) <= 190 Then ch_Teki1_1_Rt1_6(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 201 And ch_Teki1_1_Rt1_1(ti1_1) <= 210 Then ch_Teki1_1_Rt1_5(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 221 And ch_Teki1_1_Rt1_1(ti1_1) <= 230 Then ch_Teki1_1_Rt1_4(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 241 And ch_Teki1_1_Rt1_1(ti1_1) <= 250 Then ch_Teki1_1_Rt1_3(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 261 And ch_Teki1_1_Rt1_1(ti1_1) <= 270 Then ch_Teki1_1_Rt1_2(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 281 Then ch_Teki1_1_Rt1_1(ti1_1) = 0

        End If

    End Sub

    ''' <summary>
    ''' The upper Py bound here follows FieldHeight + 60 rather than the fixed 860 used by the
    ''' Kaihei routines.
    ''' </summary>
    Public Sub Tama1_1_KakuDo2(ByVal ti1_1 As Integer)
        '２００６年  ４月２５日


        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= FieldHeight + 60 Then


            ch_Teki1_1_Rot1_1(ti1_1) += 1

            ' ch_Teki1_1_Rot1_2 moves by 1 per call: from a start s it reaches s+90 at step 90, s
            ' at step 180, s−90 at step 270 and s again at step 360.
            If ch_Teki1_1_Rot1_1(ti1_1) >= 1 And ch_Teki1_1_Rot1_1(ti1_1) <= 90 Then ch_Teki1_1_Rot1_2(ti1_1) += 1
            If ch_Teki1_1_Rot1_1(ti1_1) >= 91 And ch_Teki1_1_Rot1_1(ti1_1) <= 180 Then ch_Teki1_1_Rot1_2(ti1_1) -= 1
            If ch_Teki1_1_Rot1_1(ti1_1) >= 181 And ch_Teki1_1_Rot1_1(ti1_1) <= 270 Then ch_Teki1_1_Rot1_2(ti1_1) -= 1
            If ch_Teki1_1_Rot1_1(ti1_1) >= 271 And ch_Teki1_1_Rot1_1(ti1_1) <= 360 Then ch_Teki1_1_Rot1_2(ti1_1) += 1
            ' Resetting at 361 gives a 361-call swing that returns ch_Teki1_1_Rot1_2 to its start.
            If ch_Teki1_1_Rot1_1(ti1_1) >= 361 Then ch_Teki1_1_Rot1_1(ti1_1) = 0

        End If


    End Sub

    ''' <summary>
    ''' Steps ch_Teki1_1_Rot1_3 up by one per in-range call, using the same FieldHeight-based Py
    ''' range as Tama1_1_KakuDo2, and drives no other value.
    ''' </summary>
    Public Sub Enkei1_1_KakuDo2(ByVal ti1_1 As Integer)
        '２００７年  ４月２９日


        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= FieldHeight + 60 Then


            ch_Teki1_1_Rot1_3(ti1_1) += 1

            ' The test is >= 360 rather than 361, so the stored value stays within 0 to 359; a
            ' call made at 359 leaves 0.
            If ch_Teki1_1_Rot1_3(ti1_1) >= 360 Then ch_Teki1_1_Rot1_3(ti1_1) = 0

        End If


    End Sub

End Class
