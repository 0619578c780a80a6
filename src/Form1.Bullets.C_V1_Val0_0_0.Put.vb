' Spawns one bullet by filling a slot in a set of two-dimensional arrays indexed by Kazu0 and
' bullet slot Kazu1. The spawner starts from the Px and Py position stored for Kazu0 and adds an
' offset. The offset depends on the current m_Back_No value and on which range Kazu0 falls in. The
' spawner then sets the speed and heading, clears the per-bullet counters and raises the active
' flag. Two trigger methods compare the per-Kazu0 counter cnt against a multiple of the bullet
' index, and they call the spawner only on an exact match. The spawner ignores any slot whose
' active flag is not zero, so repeated triggers never restart a live bullet.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills slot (Kazu0, Kazu1) only while its active flag is 0. Within one m_Back_No group the
    ''' Kazu0 ranges never overlap, so at most one position block runs. If m_Back_No is outside 1 to
    ''' 4, or Kazu0 matches no listed range, x, y, dx, dy and dr keep whatever they held. The
    ''' counters, stf and the active flag at the end are still written in that case, so the slot
    ''' becomes active at its earlier coordinates.
    ''' </summary>
    Public Sub PutTeki1_1_C_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' A nonzero active flag means the slot is in use, and the call then returns without
        ' writing anything. This guard is what lets the trigger methods match several times
        ' without disturbing a bullet already in flight.
        If ch_Teki1_1_C_V1_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Each m_Back_No value selects its own table of Kazu0 ranges and offsets. The four
            ' groups test the same single value in separate Ifs, so only one group can run per
            ' call.
            If m_Back_No = 1 Then
                ' Kazu0 8 to 13 is the only group-1 range whose placement follows the per-Kazu0
                ' angle Mr1_1. Group 1 handles no Kazu0 from 0 to 7 or from 38 to 55.
                If (Kazu0 >= 8 And Kazu0 <= 13) Then
                    ' The start point lies on a circle of radius 20 around (Px + 15, Py + 15), at
                    ' angle Mr1_1 - 90 degrees converted to radians. Example: Mr1_1 = 90 gives
                    ' angle 0, so x = Px + 35 and y = Py + 15. Mr1_1 = 180 gives 90 degrees, so x
                    ' = Px + 15 and y = Py + 35.
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 20 * System.Math.Cos((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 20 * System.Math.Sin((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    ' dx and dy are written only when Kazu1 is between 0 and 19; any other Kazu1
                    ' leaves them at their old values. x and y above are written whatever Kazu1
                    ' is. The value 9 is the same for both components in every block of this
                    ' method.
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ' The heading uses the same Mr1_1 - 90 degree angle as the placement. The
                        ' stored direction therefore points from (Px + 15, Py + 15) toward the
                        ' start point.
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    End If
                End If
                ' The fixed angle 0.5 * PI is 90 degrees. Cos returns about 6e-17, effectively 0,
                ' and Sin returns 1. This block therefore places the bullet at x ≈ Px + 15 and y =
                ' Py + 15 + 25 = Py + 40.
                If (Kazu0 >= 14 And Kazu0 <= 18) Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 25 * System.Math.Cos(0.5 * Math.PI)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 25 * System.Math.Sin(0.5 * Math.PI)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' This is the same fixed 90-degree form with radius 20, giving x ≈ Px + 15 and y =
                ' Py + 35.
                If (Kazu0 >= 19 And Kazu0 <= 27) Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 20 * System.Math.Cos(0.5 * Math.PI)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 20 * System.Math.Sin(0.5 * Math.PI)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' Radius 70 gives the largest y offset in group 1: x ≈ Px + 15, y = Py + 85.
                If (Kazu0 >= 28 And Kazu0 <= 37) Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 70 * System.Math.Cos(0.5 * Math.PI)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 70 * System.Math.Sin(0.5 * Math.PI)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' Kazu0 56 is handled in all four groups, each with its own offset. Here radius 54
                ' gives x ≈ Px + 15 and y = Py + 69.
                If Kazu0 = 56 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 54 * System.Math.Cos(0.5 * Math.PI)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 54 * System.Math.Sin(0.5 * Math.PI)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
            End If
            ' Group 2 covers every Kazu0 from 0 through 53, plus 56. The ranges 34 to 38 and 44 to
            ' 53 share one block, with 39 to 43 handled separately between them.
            If m_Back_No = 2 Then
                ' Radius 20 at 90 degrees gives x ≈ Px + 15 and y = Py + 35.
                If Kazu0 >= 0 And Kazu0 <= 10 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 20 * System.Math.Cos(0.5 * Math.PI)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 20 * System.Math.Sin(0.5 * Math.PI)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                If Kazu0 >= 11 And Kazu0 <= 13 Then
                    ' This block uses fixed offsets instead of a circle. -10 + 25 gives x = Px +
                    ' 15, the same horizontal offset the 90-degree blocks produce.
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -10 + 25
                    ' The constants sum to 133, and Rt1_3 adds three units per step. Rt1_3 = 4
                    ' gives y = Py + 145. Unlike most blocks, the start height here depends on the
                    ' Rt1_3 value stored for this Kazu0.
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -5 + 30 + 20 + -30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 118
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' Radius 30 gives x ≈ Px + 15 and y = Py + 45.
                If Kazu0 >= 14 And Kazu0 <= 19 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30 * System.Math.Cos(0.5 * Math.PI)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30 * System.Math.Sin(0.5 * Math.PI)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' This is the only group-2 block that uses the Mr1_1 angle, with radius 30 around
                ' (Px + 15, Py + 15). Mr1_1 = 0 gives -90 degrees, so x ≈ Px + 15 and y = Py + 15
                ' - 30 = Py - 15.
                If Kazu0 >= 20 And Kazu0 <= 29 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30 * System.Math.Cos((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30 * System.Math.Sin((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ' dr shares the Mr1_1 - 90 degree angle, as in group 1's 8 to 13 block.
                        ' Every other block in this method stores 0.5 * PI.
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    End If
                End If
                ' Kazu0 30 to 33 repeat the radius-30 point of 14 to 19, y = Py + 45.
                If Kazu0 >= 30 And Kazu0 <= 33 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30 * System.Math.Cos(0.5 * Math.PI)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30 * System.Math.Sin(0.5 * Math.PI)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' Both ranges get radius 35, so y = Py + 50. The range 39 to 43 between them uses
                ' radius 20 and lands at y = Py + 35.
                If (Kazu0 >= 34 And Kazu0 <= 38) Or (Kazu0 >= 44 And Kazu0 <= 53) Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 35 * System.Math.Cos(0.5 * Math.PI)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 35 * System.Math.Sin(0.5 * Math.PI)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                If (Kazu0 >= 39 And Kazu0 <= 43) Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 20 * System.Math.Cos(0.5 * Math.PI)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 20 * System.Math.Sin(0.5 * Math.PI)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' Kazu0 56 in group 2 repeats the group-1 point exactly: x ≈ Px + 15, y = Py + 69.
                If Kazu0 = 56 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 54 * System.Math.Cos(0.5 * Math.PI)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 54 * System.Math.Sin(0.5 * Math.PI)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
            End If
            ' Group 3 handles no Kazu0 from 0 to 9 or from 34 to 52. Those slots keep their
            ' earlier coordinates and heading when activated.
            If m_Back_No = 3 Then
                ' Radius 40 gives x ≈ Px + 15 and y = Py + 55. The next two blocks reach the same
                ' point through fixed constants, so Kazu0 10 through 33 all start at one spot.
                If Kazu0 >= 10 And Kazu0 <= 14 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 40 * System.Math.Cos(0.5 * Math.PI)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 40 * System.Math.Sin(0.5 * Math.PI)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' The two ORed ranges together form 15 to 23 without a gap. 6 + 9 gives x = Px +
                ' 15, and -5 + 20 + 40 gives y = Py + 55.
                If (Kazu0 >= 15 And Kazu0 <= 19) Or (Kazu0 >= 20 And Kazu0 <= 23) Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 6 + 9
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -5 + 20 + 40
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' -25 + 40 and -25 + 80 give x = Px + 15 and y = Py + 55, the same point as the
                ' two blocks above.
                If Kazu0 >= 24 And Kazu0 <= 33 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -25 + 40
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -25 + 80
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' Kazu0 53 scales Rt1_3 by 4 on top of the constant 306 (-5 + 15 + 16 - 40 + 320).
                ' Example: Rt1_3 = 2 gives y = Py + 314, with x = Px + 15.
                If Kazu0 = 53 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -23 + 38
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -5 + 15 + 16 + -40 + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 320
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' Kazu0 54 and 55 start at x = Px + 15, y = Py + 60.
                If Kazu0 = 54 Or Kazu0 = 55 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -30 + 45
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -30 + 90
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' For 56 in group 3, -20 + 35 gives x = Px + 15 and -5 + 25 + 70 gives y = Py +
                ' 90.
                If Kazu0 = 56 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -20 + 35
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -5 + 25 + 70
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
            End If
            ' Group 4 covers every Kazu0 from 0 through 41, plus 56.
            If m_Back_No = 4 Then
                ' Kazu0 38 and 39 take the radius-50 placement of 0 to 3, not a placement next to
                ' 37.
                If (Kazu0 >= 0 And Kazu0 <= 3) Or (Kazu0 = 38 Or Kazu0 = 39) Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 50 * System.Math.Cos(0.5 * Math.PI)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 50 * System.Math.Sin(0.5 * Math.PI)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' The ranges 0 to 3, 4 to 7 and 8 to 15 each compute the same radius-50 point, x ≈
                ' Px + 15 and y = Py + 65. Editing one of these blocks does not move the others.
                If Kazu0 >= 4 And Kazu0 <= 7 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 50 * System.Math.Cos(0.5 * Math.PI)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 50 * System.Math.Sin(0.5 * Math.PI)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                If (Kazu0 >= 8 And Kazu0 <= 15) Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 50 * System.Math.Cos(0.5 * Math.PI)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 50 * System.Math.Sin(0.5 * Math.PI)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' Radius 30 gives y = Py + 45.
                If Kazu0 >= 16 And Kazu0 <= 23 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30 * System.Math.Cos(0.5 * Math.PI)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30 * System.Math.Sin(0.5 * Math.PI)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' The y constants sum to 106, and Rt1_2 is doubled, so Rt1_2 = 5 gives y = Py +
                ' 116; x = Px + 15. Group 4 reads Rt1_2, while groups 2 and 3 read Rt1_3.
                If Kazu0 >= 24 And Kazu0 <= 28 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 2 + 13
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -15 + 41 + -20 + 2 * ch_Teki1_1_Rt1_2(Kazu0) + 100
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' -5 + 20 and -5 + 40 give x = Px + 15 and y = Py + 35.
                If Kazu0 >= 29 And Kazu0 <= 34 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -5 + 20
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -5 + 40
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' Kazu0 35 uses a large fixed drop: -10 + 36 + 160 puts it at y = Py + 186, with x
                ' = Px + 15.
                If Kazu0 = 35 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -23 + 38
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -10 + 36 + 160
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' The constant part is 91 (-15 + 46 - 30 + 90), plus three times Rt1_2. Example:
                ' Rt1_2 = 10 gives y = Py + 121, with x = Px + 15.
                If Kazu0 = 36 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -30 + 45
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -15 + 46 + -30 + 3 * ch_Teki1_1_Rt1_2(Kazu0) + 90
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' Kazu0 37 lands at y = Py + 200. Its x = Px + 19 sits four units right of every
                ' other fixed placement in this method.
                If Kazu0 = 37 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 2 + 17
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -5 + 35 + 10 + 160
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' Radius 20 gives y = Py + 35 for Kazu0 40 and 41.
                If Kazu0 = 40 Or Kazu0 = 41 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 20 * System.Math.Cos(0.5 * Math.PI)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 20 * System.Math.Sin(0.5 * Math.PI)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' For 56 in group 4, -20 + 49 + 90 gives y = Py + 119, with x = Px + 15.
                If Kazu0 = 56 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -30 + 45
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -20 + 49 + 90
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
            End If
            ' These resets run whenever the slot was free, whether or not a position block
            ' matched. drt, acnt, bonbon and bonbon_cnt start at 0 and stf at 1 for each new
            ' bullet.
            ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Raising active last marks the slot busy, so later calls for the same (Kazu0, Kazu1)
            ' do nothing until the flag is set back to 0.
            ch_Teki1_1_C_V1_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Spawns bullet i for Kazu0 only when the counter for Kazu0 equals i + 3 * i, which is 4 * i.
    ''' Example: i = 0 fires at count 0, i = 3 at 12 and i = 19 at 76. Each count that is a multiple
    ''' of 4 matches exactly one i. Other counts match none.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_C_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = i + 3 * i Then
            PutTeki1_1_C_V1_Val0_0_0(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' This trigger has the same shape with a spacing of 5. i = 3 fires at count 15 and i = 19 at
    ''' 95. A count that is not a multiple of 5 spawns nothing, and the active guard in the spawner
    ''' ignores a repeat match while the bullet is live.
    ''' </summary>
    Public Sub SetPtn5Teki1_1_C_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V1_Val0_0_0(Kazu0, i)
        End If
    End Sub
End Class
