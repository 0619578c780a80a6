' Spawns, moves and collision-tests a pool of straight-moving shots. The shots live in parallel
' arrays indexed by emitter (first index, 0 to 64 in the movement loop) and slot (second index, 0
' to 19). SetTeki1_1_Hou_L_V1_Val0_0_0 is called with one emitter index, advances that emitter's
' counter and, every fifth count, hands one slot to PutTeki1_1_Hou_L_V1_Val0_0_0. That method
' places the shot on a circle around a point derived from the emitter's position and turn values
' and aims it outward along the same angle. MoveTeki1_1_Hou_L_V1_Val0_0_0 steps every active slot,
' retires shots that leave the field and sets ch_Jiki1_1_BonBon when a shot lies inside a box
' offset from ch_Jiki1_1_Px and ch_Jiki1_1_Py; m_Back_No selects which emitters fire and with
' which geometry.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Starts the shot in slot Kazu1 of emitter Kazu0. Each branch builds a pivot from the emitter
    ''' position minus fixed offsets and weighted ch_Teki1_1_Rt1_n values, then adds a point at
    ''' radius R on angle theta. Theta is also stored in radians as dr, and dx and dy are both 9, so
    ''' the movement pass carries the shot 9 units per call straight outward from the pivot.
    ''' </summary>
    Public Sub PutTeki1_1_Hou_L_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' A slot that is still flying is left alone, so when the counter reaches a slot whose
        ' previous shot has not yet been retired, that turn produces no new shot.
        If (ch_Teki1_1_Hou_L_V1_Val0_0_0_active(Kazu0, Kazu1) = 0) Then
            ' The four m_Back_No blocks are separate Ifs; an emitter index listed under several
            ' values, such as 56, only uses the block matching the current m_Back_No.
            If (m_Back_No = 1) Then
                If (Kazu0 >= 38 And Kazu0 <= 41) Or (Kazu0 >= 42 And Kazu0 <= 44) Then
                    ' Indices 38 to 44, written as two adjacent ranges with identical code, use
                    ' angle 90 - 3 * ch_Teki1_1_Rot1_3 degrees and radius 42 around the pivot.
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.2 * ch_Teki1_1_Rt1_5(Kazu0) + 50 + 20 + 42 * Math.Cos((90 - 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180)
                    ' With ch_Teki1_1_Rot1_3 = 0 the angle is 90 degrees, so the sine term is 42
                    ' and the constants sum to 33 + 20; y therefore starts at ch_Teki1_1_Py + 95.
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 5 + 21 - 13 + 11 - 34 + 38 + 20 + 42 * Math.Sin((90 - 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180)
                    ' Kazu1 is always 0 to 19 when reached through SetTeki1_1_Hou_L_V1_Val0_0_0,
                    ' so these guards hold on that path.
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    ' dr repeats the start angle, so the shot flies away from the pivot along the
                    ' radius it was placed on. Example: ch_Teki1_1_Rot1_3 = 10 gives 60 degrees,
                    ' about 1.047 radians, and each move adds 9 * 0.5 = 4.5 to x and about 7.79 to
                    ' y.
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180
                End If
                ' Indices 45 to 47 use an angle 10 degrees smaller than 38 to 44, a pivot with 31
                ' less on y, and the same radius of 42.
                If (Kazu0 >= 45 And Kazu0 <= 47) Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.2 * ch_Teki1_1_Rt1_5(Kazu0) + 50 + 20 + 42 * Math.Cos((80 - 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 5 + 21 - 13 + 11 - 34 + 38 - 31 + 20 + 42 * Math.Sin((80 - 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180
                End If
            End If
            ' For m_Back_No = 2 every group uses angle 80 - 3 * ch_Teki1_1_Rot1_3 degrees; only
            ' the pivot offsets and the radius (75, 89 or 63) differ per group.
            If (m_Back_No = 2) Then
                If (Kazu0 >= 30 And Kazu0 <= 33) Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 93 - 108 - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) - 3.6 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 107 + 25 + 75 * Math.Cos((80 - 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 - 41 - 29 + 49 + 25 + 75 * Math.Sin((80 - 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180
                End If
                If (Kazu0 >= 39 And Kazu0 <= 43) Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.9 * ch_Teki1_1_Rt1_3(Kazu0) - 4.1 * ch_Teki1_1_Rt1_4(Kazu0) - 3.4 * ch_Teki1_1_Rt1_4(Kazu0) + 25 + 25 + 89 * Math.Cos((80 - 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 25 - 42 + 20 - 45 + 45 + 25 + 89 * Math.Sin((80 - 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180
                End If
                If (Kazu0 = 56) Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 45 + 25 + 63 * Math.Cos((80 - 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0) - 53 + 51 + 25 + 63 * Math.Sin((80 - 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 3 * ch_Teki1_1_Rot1_3(Kazu0)) * Math.PI / 180
                End If
            End If
            ' From m_Back_No = 3 on, the angle is 90 + 1.5 * ch_Teki1_1_Rt1_10 degrees, so it
            ' grows with ch_Teki1_1_Rt1_10 rather than shrinking with ch_Teki1_1_Rot1_3. Example:
            ' ch_Teki1_1_Rt1_10 = 20 gives 120 degrees, a step of -4.5 on x and about 7.79 on y
            ' per move.
            If (m_Back_No = 3) Then
                If (Kazu0 >= 44 And Kazu0 <= 46) Then
                    ' Radius 69 for indices 44 to 46; the blocks below repeat the same formula
                    ' shape with other offsets and radii of 75, 38 and 75.
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 90 - 105 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0) - 5.3 * ch_Teki1_1_Rt1_4(Kazu0) + 118 + 25 + 69 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 23 - 53 + 26 + 54 + 25 + 69 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If (Kazu0 = 53) Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 5 + 25 + 75 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 22 - 40 + 23 + 25 + 75 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                ' Indices 54 and 55 share one pivot that reads only ch_Teki1_1_Rt1_2 among the Rt1
                ' values; the y constants sum to 61, so y is ch_Teki1_1_Py + 61 plus the sine
                ' term.
                If (Kazu0 = 54 Or Kazu0 = 55) Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 23 - 38 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 18 + 20 + 38 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 + 51 + 20 + 20 + 38 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If (Kazu0 = 56) Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 4 * ch_Teki1_1_Rt1_3(Kazu0) - 4.2 * ch_Teki1_1_Rt1_4(Kazu0) + 20 + 25 + 75 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 - 38 - 50 + 113 + 25 + 75 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
            End If
            ' m_Back_No = 4 covers indices 24 to 37 and 56, matching the filter in
            ' SetTeki1_1_Hou_L_V1_Val0_0_0, with radii from 35 to 92.
            If (m_Back_No = 4) Then
                If (Kazu0 >= 24 And Kazu0 <= 28) Then
                    ' With ch_Teki1_1_Rt1_10 = 0 the angle is 90 degrees, so x is ch_Teki1_1_Px -
                    ' 31 - 0.3 * ch_Teki1_1_Rt1_2 and y is ch_Teki1_1_Py - 65 + 35, that is
                    ' ch_Teki1_1_Py - 30.
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 31 - 46 - 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 26 + 20 + 35 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 36 - 112 + 78 + 20 + 35 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If (Kazu0 >= 29 And Kazu0 <= 34) Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 4.7 * ch_Teki1_1_Rt1_3(Kazu0) - 8.3 * ch_Teki1_1_Rt1_3(Kazu0) + 25 + 10 + 20 + 60 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 - 62 + 28 + 46 + 20 + 60 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If (Kazu0 = 35) Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) - 2.1 * ch_Teki1_1_Rt1_3(Kazu0) + 75 + 25 + 52 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 24 - 42 - 37 - 75 + 58 + 25 + 52 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If (Kazu0 = 36) Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 1.7 * ch_Teki1_1_Rt1_2(Kazu0) - 3.4 * ch_Teki1_1_Rt1_3(Kazu0) - 4.9 * ch_Teki1_1_Rt1_4(Kazu0) - 3 * ch_Teki1_1_Rt1_5(Kazu0) + 20 + 30 + 65 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 - 63 - 33 + 74 + 70 + 30 + 65 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If (Kazu0 = 37) Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 25 + 20 + 58 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 + 17 - 165 + 109 + 20 + 58 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If (Kazu0 = 56) Then
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 1 * ch_Teki1_1_Rt1_3(Kazu0) - 8.2 * ch_Teki1_1_Rt1_4(Kazu0) - 6 * ch_Teki1_1_Rt1_5(Kazu0) + 40 + 30 + 92 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 34 - 44 - 129 - 85 + 67 + 97 + 122 + 30 + 92 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
            End If
            ' These per-slot values are reset on every spawn so a reused slot starts fresh, with
            ' stf set to 1 rather than 0; none of them is read by the movement or hit test in this
            ' file.
            ch_Teki1_1_Hou_L_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_L_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_L_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Hou_L_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_L_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Marking the slot active last means the next movement pass picks it up, and the guard
            ' at the top blocks another spawn into it until the shot is retired.
            ch_Teki1_1_Hou_L_V1_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Fires slot i when the emitter's counter equals i + 3 * i, that is 4 * i, spacing the slots
    ''' four counts apart.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_Hou_L_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If (ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) = i + 3 * i) Then
            Call PutTeki1_1_Hou_L_V1_Val0_0_0(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Fires slot i when the counter equals 5 * i; for one counter value at most one i in 0 to 19
    ''' matches, so each call from the loop below spawns at most one shot.
    ''' </summary>
    Public Sub SetPtn5Teki1_1_Hou_L_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If (ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) = 5 * i) Then
            Call PutTeki1_1_Hou_L_V1_Val0_0_0(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Meant to be called once per tick for one emitter. The counter is incremented before the
    ''' checks and wrapped after them, so starting from 0 the checked values run 1 to 95. Slots 1 to
    ''' 19 fire at counts 5, 10, and so on up to 95, and slot 19 fires on the same call that resets
    ''' the counter. The pattern repeats every 95 calls, and slot 0, which needs a count of 0, is
    ''' not reached by this sequence.
    ''' </summary>
    Public Sub SetTeki1_1_Hou_L_V1_Val0_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer
        ' The counter advances on every call even when no block below matches, so an emitter
        ' outside the listed indices keeps counting and is not wrapped here.
        ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) + 1
        If (m_Back_No = 1) Then
            ' Indices 38 to 47 are exactly the two groups PutTeki1_1_Hou_L_V1_Val0_0_0 positions
            ' for m_Back_No = 1, namely 38 to 44 and 45 to 47.
            If (Kazu0 >= 38 And Kazu0 <= 47) Then
                For i = 0 To 19
                    Call SetPtn5Teki1_1_Hou_L_V1_Val0_0_0(Kazu0, i)
                Next
                ' 19 * 5 = 95 is the count at which slot 19 fires; using >= also wraps a counter
                ' that is already past 95.
                If (ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) >= 19 * 5) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If
        If (m_Back_No = 2) Then
            ' As for every m_Back_No value, the emitter list here matches the groups
            ' PutTeki1_1_Hou_L_V1_Val0_0_0 positions for this value.
            If (Kazu0 >= 30 And Kazu0 <= 33) Or (Kazu0 >= 39 And Kazu0 <= 43) Or Kazu0 = 56 Then
                For i = 0 To 19
                    Call SetPtn5Teki1_1_Hou_L_V1_Val0_0_0(Kazu0, i)
                Next
                If (ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) >= 19 * 5) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If
        If (m_Back_No = 3) Then
            If (Kazu0 >= 44 And Kazu0 <= 46) Or Kazu0 = 53 Or Kazu0 = 54 Or Kazu0 = 55 Or Kazu0 = 56 Then
                For i = 0 To 19
                    Call SetPtn5Teki1_1_Hou_L_V1_Val0_0_0(Kazu0, i)
                Next
                If (ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) >= 19 * 5) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If
        If (m_Back_No = 4) Then
            If (Kazu0 >= 24 And Kazu0 <= 37) Or Kazu0 = 56 Then
                For i = 0 To 19
                    Call SetPtn5Teki1_1_Hou_L_V1_Val0_0_0(Kazu0, i)
                Next
                If (ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) >= 19 * 5) Then ch_Teki1_1_Hou_L_V1_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If
    End Sub
    Public Sub MoveTeki1_1_Hou_L_V1_Val0_0_0()
        Dim i As Integer
        Dim j As Integer
        ' These bounds fix the minimum array sizes: every per-slot array needs indices 0 to 64 by
        ' 0 to 19.
        For i = 0 To 64
            For j = 0 To 19
                If (ch_Teki1_1_Hou_L_V1_Val0_0_0_active(i, j) = 1) Then
                    ' Position changes by dx * cos(dr) and dy * sin(dr); because
                    ' PutTeki1_1_Hou_L_V1_Val0_0_0 sets dx and dy to the same 9, each step is 9
                    ' units along angle dr.
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i, j) = ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i, j) + ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(i, j))
                    ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i, j) = ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i, j) + ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(i, j))
                    ' A shot is dropped once it is 130 units beyond either horizontal edge (both
                    ' edges shifted by WG) or 60 units beyond the top or bottom. Example with FieldWidth
                    ' = 270, FieldHeight = 480 and WG = 0: it is kept while x is between -130 and 400 and
                    ' y is between -60 and 540.
                    If (ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i, j) <= -130 + WG Or ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i, j) >= FieldWidth + WG + 130 Or ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i, j) >= FieldHeight + 60) Then
                        ' The shot is parked far to the right at mid-height with zero speed; with
                        ' FieldHeight = 480, y becomes 235.
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i, j) = FieldWidth + 2550
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i, j) = (FieldHeight - 10) / 2
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_Hou_L_V1_Val0_0_0_active(i, j) = 0
                    End If
                    ' The hit test follows the bounds check in the same pass, so a shot just
                    ' parked is tested at its parked position far to the right of the field; shots
                    ' with x at or below 0 are not tested.
                    If (ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i, j) > 0) Then
                        ' The box is tested while ch_Jiki1_1_Active is 1 or while
                        ' ch_Jiki1_1_BonBon is still 0.
                        If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                            ' The box spans 30 units on x, from ch_Jiki1_1_Px + 20 to
                            ' ch_Jiki1_1_Px + 50, and 40 units on y, from ch_Jiki1_1_Py + 30 to
                            ' ch_Jiki1_1_Py + 70, edges included. Example: with ch_Jiki1_1_Px =
                            ' 100 and ch_Jiki1_1_Py = 200, a shot at (135, 250) is inside.
                            If (ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Hou_L_V1_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50) Then
                                If (ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Hou_L_V1_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70) Then
                                    ' Only the flag is set; the shot stays active and keeps
                                    ' moving, so it can set the flag again on later passes while
                                    ' it remains inside the box.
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
