Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Kazu0 is the row and Kazu1 the slot. Kazu0 also indexes the per-row ch_Teki1_1_Px,
    ''' ch_Teki1_1_Py and Rt1 entries, so every slot of one row reads the same start values within a
    ''' call.
    ''' </summary>
    Public Sub PutTeki1_1_V18_108_En_R_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' A slot that is still in flight is left untouched, so a wave fired into busy slots only
        ' launches the free ones.
        If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            ' The start point depends on both m_Back_No and Kazu0. When no branch matches, x and y
            ' keep their previous values. With all Rt1 terms at 0, Kazu0 35 on stage 1 starts at x
            ' = Px + 155 and y = Py + 10.
            If m_Back_No = 1 Then
                ' In stage 1 the start point is chosen by row. Rows 35 to 37, 38 to 41, 42 to 47
                ' and 56 each have their own formula, covering the same rows the draw method
                ' handles for stage 1.
                If Kazu0 >= 35 And Kazu0 <= 37 Then
                    ' Rt1_2 to Rt1_5 enter with weights 0.8, 2.7, 2.2 and 3.2, so raising
                    ' ch_Teki1_1_Rt1_5(Kazu0) by 1 moves the start 3.2 pixels along x.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 55 + 70) +
                                                                       0.8 * ch_Teki1_1_Rt1_2(Kazu0) +
                                                                       2.7 * ch_Teki1_1_Rt1_3(Kazu0) +
                                                                       2.2 * ch_Teki1_1_Rt1_4(Kazu0) +
                                                                       3.2 * ch_Teki1_1_Rt1_5(Kazu0) + 140
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34 + 30)
                End If

                ' With all Rt1 terms at 0 this gives x = Px + 156 and y = Py - 60.
                If (Kazu0 >= 38 And Kazu0 <= 41) Then
                    ' The weights match rows 35 to 37, so the only differences are the constants:
                    ' +1 in x and -70 in y.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 55 + 70) +
                                                                       0.8 * ch_Teki1_1_Rt1_2(Kazu0) +
                                                                       2.7 * ch_Teki1_1_Rt1_3(Kazu0) +
                                                                       2.2 * ch_Teki1_1_Rt1_4(Kazu0) +
                                                                       3.2 * ch_Teki1_1_Rt1_5(Kazu0) + 140 - 29 - 20 + 50
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34 - 31 - 9)
                End If

                ' Rows 42 to 47 share one start point, even though the draw method splits them
                ' over two images. With all Rt1 terms at 0, x = Px + 91, and Rt1_5's weight drops
                ' to 1.6.
                If (Kazu0 >= 42 And Kazu0 <= 44) Or
                   (Kazu0 >= 45 And Kazu0 <= 47) Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 23 + 38) +
                                                                       0.8 * ch_Teki1_1_Rt1_2(Kazu0) +
                                                                       2.7 * ch_Teki1_1_Rt1_3(Kazu0) +
                                                                       2.2 * ch_Teki1_1_Rt1_4(Kazu0) +
                                                                       1.6 * ch_Teki1_1_Rt1_5(Kazu0) + 76
                    ' Py - 298 is the smallest y offset in stage 1.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34 - 278)
                End If

                If Kazu0 = 56 Then
                    ' Row 56 uses only Rt1_2 and Rt1_3, with weights 0.5 and 0.9. With both at 0,
                    ' x = Px + 165 and y = Py - 237.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 60 + 75) +
                                                                       0.5 * ch_Teki1_1_Rt1_2(Kazu0) +
                                                                       0.9 * ch_Teki1_1_Rt1_3(Kazu0) + 150
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 14 - 87 - 68 - 63)
                End If
            End If

            ' With all Rt1 terms at 0, the stage 2 start points are x = Px + 89, + 231, + 115 and
            ' + 115 for rows 11 to 13, 30 to 33, 39 to 43 and 56.
            If m_Back_No = 2 Then
                If Kazu0 >= 11 And Kazu0 <= 13 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 15 + 30 +
                                                                        1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 40 - 20 +
                                                                        2 * ch_Teki1_1_Rt1_3(Kazu0)) + 54
                    ' This is the only y formula in the method that uses an Rt1 term: y = Py - 84
                    ' - 4·Rt1_3. Rt1_3 = 5 gives Py - 104, while x grows by 10 for the same Rt1_3.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 12 - 97 + 40 -
                                                                        4 * ch_Teki1_1_Rt1_3(Kazu0))
                End If

                ' Rows 30 to 33 weight Rt1_2 to Rt1_4 by 1.1, 3.6 and 2.2; the start is x = Px +
                ' 231 and y = Py - 104.
                If (Kazu0 >= 30 And Kazu0 <= 33) Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 93 + 108) +
                                                                       1.1 * ch_Teki1_1_Rt1_2(Kazu0) +
                                                                       3.6 * ch_Teki1_1_Rt1_3(Kazu0) +
                                                                       2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 216
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 10 - 24 - 41 - 29)
                End If

                If (Kazu0 >= 39 And Kazu0 <= 43) Then
                    ' Rt1_4 appears twice, with 4.1 and 3.4, so it counts 7.5 in all; y comes to
                    ' Py - 97.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 35 + 50) +
                                                                       0.8 * ch_Teki1_1_Rt1_2(Kazu0) +
                                                                       3.9 * ch_Teki1_1_Rt1_3(Kazu0) +
                                                                       4.1 * ch_Teki1_1_Rt1_4(Kazu0) +
                                                                       3.4 * ch_Teki1_1_Rt1_4(Kazu0) + 100
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 25 - 42 + 20 - 45)
                End If

                If Kazu0 = 56 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 35 + 50) +
                                                                       0.9 * ch_Teki1_1_Rt1_2(Kazu0) +
                                                                       2.7 * ch_Teki1_1_Rt1_3(Kazu0) +
                                                                       5.6 * ch_Teki1_1_Rt1_4(Kazu0) +
                                                                       3.9 * ch_Teki1_1_Rt1_5(Kazu0) + 100
                    ' y = Py - 116. x has the same constant as rows 39 to 43, Px + 115, but
                    ' different Rt1 weights.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 36 + 30 - 47 -
                                                                        58)
                End If
            End If

            ' Stage 3 covers rows 20 to 23, 44 to 46, 53 and 56, the same rows this stage draws
            ' and fires.
            If m_Back_No = 3 Then
                If (Kazu0 >= 20 And Kazu0 <= 23) Then
                    ' Rt1_2 is the only Rt1 term here, with weight 1: x = Px + 173 + Rt1_2 and y =
                    ' Py - 108.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) =
                        (ch_Teki1_1_Px(Kazu0) - 20 + 35 + ch_Teki1_1_Rt1_2(Kazu0) + 46 + 112)
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 26 - 77)
                End If

                If (Kazu0 >= 44 And Kazu0 <= 46) Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 90 + 105) +
                                                                       0.8 * ch_Teki1_1_Rt1_2(Kazu0) +
                                                                       2.2 * ch_Teki1_1_Rt1_3(Kazu0) +
                                                                       5.3 * ch_Teki1_1_Rt1_4(Kazu0) + 210
                    ' The + 142 outweighs the negative terms, so y = Py + 87. Only one other start
                    ' lies below ch_Teki1_1_Py: stage 1 rows 35 to 37, at + 10.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 23 - 53 + 26 + 142)
                End If

                If Kazu0 = 53 Then
                    ' Rt1_3 counts 3.7 + 1.2 = 4.9. With all Rt1 terms at 0, the start is x = Px +
                    ' 109 and y = Py - 263.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 32 + 47) +
                                                                       0.8 * ch_Teki1_1_Rt1_2(Kazu0) +
                                                                       3.7 * ch_Teki1_1_Rt1_3(Kazu0) +
                                                                       1.2 * ch_Teki1_1_Rt1_3(Kazu0) + 94
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 22 - 40 - 196)
                End If

                If Kazu0 = 56 Then
                    ' The brackets do not change the sum. Rt1_4 counts 4.2 + 3.3 = 7.5, and the
                    ' start is x = Px + 191 and y = Py - 230.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 73 + 88 +
                                                                        0.7 * ch_Teki1_1_Rt1_2(Kazu0) +
                                                                        4 * ch_Teki1_1_Rt1_3(Kazu0)) +
                                                                       4.2 * ch_Teki1_1_Rt1_4(Kazu0) +
                                                                       3.3 * ch_Teki1_1_Rt1_4(Kazu0) + 176
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 10 - 24 - 38 - 50 - 108)
                End If
            End If

            ' Stage 4 gives rows 35 and 36 separate formulas, although the draw method handles
            ' rows 24 to 36 in one loop.
            If m_Back_No = 4 Then
                If (Kazu0 >= 24 And Kazu0 <= 28) Then
                    ' Rt1_3's weight of 9 is the largest single weight in this method. With all
                    ' Rt1 terms at 0, x = Px + 147 and y = Py - 209.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 10 + 25 +
                                                                        1.6 * ch_Teki1_1_Rt1_2(Kazu0) +
                                                                        9 * ch_Teki1_1_Rt1_3(Kazu0)) + 10 + 122
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 36 - 50 - 108)
                End If

                If (Kazu0 >= 29 And Kazu0 <= 34) Then
                    ' Rt1_3 counts 4.7 + 6.8 = 11.5; the start is x = Px + 103 and y = Py - 206.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 29 + 44) +
                                                                       0.9 * ch_Teki1_1_Rt1_2(Kazu0) +
                                                                       4.7 * ch_Teki1_1_Rt1_3(Kazu0) +
                                                                       6.8 * ch_Teki1_1_Rt1_3(Kazu0) + 88
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 34 - 62 - 105)
                End If

                If Kazu0 = 35 Then
                    ' Rows 35 and 36 share the constant Px + 215 in x but differ in weights and in
                    ' y: Py - 109 here and Py - 232 for row 36.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 85 + 100) +
                                                                       1.1 * ch_Teki1_1_Rt1_2(Kazu0) +
                                                                       2.1 * ch_Teki1_1_Rt1_3(Kazu0) + 200
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 10 + 24 - 42 - 37 -
                                                                        75 + 31)
                End If

                If Kazu0 = 36 Then
                    ' This is the only stage 4 formula that uses Rt1_5, with weight 0.3.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 85 + 100) +
                                                                       1.7 * ch_Teki1_1_Rt1_2(Kazu0) +
                                                                       3.4 * ch_Teki1_1_Rt1_3(Kazu0) +
                                                                       4.9 * ch_Teki1_1_Rt1_4(Kazu0) +
                                                                       0.3 * ch_Teki1_1_Rt1_5(Kazu0) + 200
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 28 - 63 - 33 -
                                                                        93)
                End If
                If Kazu0 = 56 Then
                    ' The start is x = Px + 115, with Rt1_4 weighted 8.2, and y = Py - 312, the
                    ' smallest y offset in this method.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 35 + 50) +
                                                                       1.2 * ch_Teki1_1_Rt1_2(Kazu0) +
                                                                       1 * ch_Teki1_1_Rt1_3(Kazu0) +
                                                                       8.2 * ch_Teki1_1_Rt1_4(Kazu0) + 100
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 20 - 34 - 44 - 129 -
                                                                        85)
                End If
            End If

            ' Speed is 16 per frame on both axes for all 108 bullets. In
            ' MoveTeki1_1_V18_108_En_R_Val0_0_0, dr = 0 adds 16 to x each frame and dr = π/2 adds
            ' 16 to y.
            If (Kazu1 >= 0 And Kazu1 <= 107) Then
                ' x and y must be written before the headings below, because the Atan2 terms read
                ' this slot's new start point. A Kazu1 outside 0 to 107 gets no dx, dy or dr here.
                ch_Teki1_1_V18_108_En_R_Val0_0_0_dx(Kazu0, Kazu1) = 16
                ch_Teki1_1_V18_108_En_R_Val0_0_0_dy(Kazu0, Kazu1) = 16
            End If

            ' Each block of 18 bullets forms a full ring: the index inside the block times 20
            ' degrees gives 0 to 340 degrees, and 18 × 20 = 360. The Atan2 term is the angle of
            ' the vector from the target point (ch_Jiki1_1_Px + 30, ch_Jiki1_1_Py + 30) to the
            ' bullet centre (x + 5, y + 5). Adding Math.PI reverses it, so the first bullet of
            ' each block heads straight at the target. For example, a centre level with the target
            ' and to its left gives Atan2(0, negative) = π, and π + π = 2π moves along +x.
            If (Kazu1 >= 0 And Kazu1 <= 17) Then _
                ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 0) * Math.PI / 180 + Math.PI +
                                                                    Math.Atan2(
                                                                        ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0,
                                                                            Kazu1) + 5 -
                                                                        (ch_Jiki1_1_Py + 30),
                                                                        ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0,
                                                                            Kazu1) + 5 -
                                                                        (ch_Jiki1_1_Px + 30))

            ' Within one call of SetTeki1_1_V18_108_En_R_Val0_0_0, every free slot of a row starts
            ' from the same point and aims at the same target, so the 18 slots share the Atan2
            ' term and differ only by the 20-degree step. Slot 18 is aimed straight at the target
            ' and slot 27 points 180 degrees away from it.
            If (Kazu1 >= 18 And Kazu1 <= 35) Then _
                ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 18) * Math.PI / 180 + Math.PI +
                                                                    Math.Atan2(
                                                                        ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0,
                                                                            Kazu1) + 5 -
                                                                        (ch_Jiki1_1_Py + 30),
                                                                        ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0,
                                                                            Kazu1) + 5 -
                                                                        (ch_Jiki1_1_Px + 30))

            ' Slot 36 is aimed straight at the target and slot 45 points directly away.
            If (Kazu1 >= 36 And Kazu1 <= 53) Then _
                ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 36) * Math.PI / 180 + Math.PI +
                                                                    Math.Atan2(
                                                                        ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0,
                                                                            Kazu1) + 5 -
                                                                        (ch_Jiki1_1_Py + 30),
                                                                        ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0,
                                                                            Kazu1) + 5 -
                                                                        (ch_Jiki1_1_Px + 30))

            ' dr is never wrapped. Atan2 plus π lies in (0, 2π], and the ring step adds up to 340
            ' degrees, so dr can reach about 700 degrees. Math.Cos and Math.Sin give the same
            ' result as for the angle minus 360 degrees.
            If (Kazu1 >= 54 And Kazu1 <= 71) Then _
                ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 54) * Math.PI / 180 + Math.PI +
                                                                    Math.Atan2(
                                                                        ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0,
                                                                            Kazu1) + 5 -
                                                                        (ch_Jiki1_1_Py + 30),
                                                                        ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0,
                                                                            Kazu1) + 5 -
                                                                        (ch_Jiki1_1_Px + 30))

            ' This block fires at count 50 of SetTeki1_1_V18_108_En_R_Val0_0_0, with slot 72 aimed
            ' at the target.
            If (Kazu1 >= 72 And Kazu1 <= 89) Then _
                ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 72) * Math.PI / 180 + Math.PI +
                                                                    Math.Atan2(
                                                                        ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0,
                                                                            Kazu1) + 5 -
                                                                        (ch_Jiki1_1_Py + 30),
                                                                        ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0,
                                                                            Kazu1) + 5 -
                                                                        (ch_Jiki1_1_Px + 30))

            ' In this last block, slot 90 is aimed and slot 107 sits at 340 degrees, 20 degrees
            ' short of the aimed direction.
            If (Kazu1 >= 90 And Kazu1 <= 107) Then _
                ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 90) * Math.PI / 180 + Math.PI +
                                                                    Math.Atan2(
                                                                        ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0,
                                                                            Kazu1) + 5 -
                                                                        (ch_Jiki1_1_Py + 30),
                                                                        ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0,
                                                                            Kazu1) + 5 -
                                                                        (ch_Jiki1_1_Px + 30))

            ' These are cleared on every spawn so that nothing from the slot's previous flight
            ' carries over.
            ch_Teki1_1_V18_108_En_R_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_R_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ' stf is the one field set to 1 at spawn; InitTeki1_1_V18_108_En_L_Val1_0_0 sets its
            ' own group's stf to 0.
            ch_Teki1_1_V18_108_En_R_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V18_108_En_R_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_R_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ' Active is set last, after every field of the slot has been written.
            ch_Teki1_1_V18_108_En_R_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Kazu0 is the row. A call for a row not admitted on the current m_Back_No changes nothing,
    ''' not even the counter.
    ''' </summary>
    Public Sub SetTeki1_1_V18_108_En_R_Val0_0_0(ByVal Kazu0 As Integer)
        ' This filter must list exactly the Kazu0 ranges that PutTeki1_1_V18_108_En_R_Val0_0_0
        ' gives a start position for on each m_Back_No. A Kazu0 allowed here but missing there
        ' would fire from whatever x and y its slot last held.
        If (m_Back_No = 1 And (Kazu0 >= 35 And Kazu0 <= 47 Or Kazu0 = 56)) Or
           (m_Back_No = 2 And (Kazu0 >= 11 And Kazu0 <= 13 Or
                               Kazu0 >= 30 And Kazu0 <= 33 Or
                               Kazu0 >= 39 And Kazu0 <= 43 Or
                               Kazu0 = 56)) Or
           (m_Back_No = 3 And (Kazu0 >= 20 And Kazu0 <= 23 Or
                               Kazu0 >= 44 And Kazu0 <= 46 Or
                               Kazu0 = 53 Or
                               Kazu0 = 56)) Or
           (m_Back_No = 4 And (Kazu0 >= 24 And Kazu0 <= 36 Or
                               Kazu0 = 56)) Then


            ' The counter advances once per call and fires the six 18-bullet blocks at counts 10,
            ' 15, 30, 35, 50 and 55. It wraps at 200, so the six waves repeat every 200 calls.
            ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) += 1
            ' With cnt starting at 0, the first ring fires on the 10th call. If
            ' MoveTeki1_1_V18_108_En_R_Val0_0_0 runs once per call, that ring has gone about 5 ×
            ' 16 = 80 pixels when slots 18 to 35 fire at count 15.
            If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 10 Then
                For Kazu1 As Integer = 0 To 17
                    Me.PutTeki1_1_V18_108_En_R_Val0_0_0(Kazu0, Kazu1)
                Next Kazu1
            End If
            ' Each wave has its own 18 slots, so waves never compete with each other. A slot still
            ' active from the previous cycle is skipped by PutTeki1_1_V18_108_En_R_Val0_0_0,
            ' leaving a gap in that ring.
            If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 15 Then
                For Kazu1 As Integer = 18 To 35
                    Me.PutTeki1_1_V18_108_En_R_Val0_0_0(Kazu0, Kazu1)
                Next Kazu1
            End If
            ' Rings come in pairs at 10 and 15, 30 and 35, and 50 and 55, with 20 calls between
            ' pairs. The next cycle's first ring comes 155 calls after the one at 55.
            If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 30 Then
                For Kazu1 As Integer = 36 To 53
                    Me.PutTeki1_1_V18_108_En_R_Val0_0_0(Kazu0, Kazu1)
                Next Kazu1
            End If
            If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 35 Then
                For Kazu1 As Integer = 54 To 71
                    Me.PutTeki1_1_V18_108_En_R_Val0_0_0(Kazu0, Kazu1)
                Next Kazu1
            End If
            If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 50 Then
                For Kazu1 As Integer = 72 To 89
                    Me.PutTeki1_1_V18_108_En_R_Val0_0_0(Kazu0, Kazu1)
                Next Kazu1
            End If
            ' Count 55 is the last firing count. If calls stop mid-cycle, cnt keeps its value and
            ' the cycle resumes from there.
            If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 55 Then
                For Kazu1 As Integer = 90 To 107
                    Me.PutTeki1_1_V18_108_En_R_Val0_0_0(Kazu0, Kazu1)
                Next Kazu1
            End If

            ' Both branches wrap at 200. The wrap runs after the wave checks, so the next call
            ' starts again at 1.
            If Kazu0 = 54 Or Kazu0 = 55 Then
                If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) >= 200 + 0 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 0
                End If
            Else
                ' Using >= rather than = also resets a counter that starts above 200. One left at
                ' 250 becomes 251 and is reset on the first call, which fires no wave.
                If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) >= 200 Then _
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' This walks every slot, Kazu0 0 to 64 and Kazu1 0 to 107, whatever the stage. Every (,) array
    ''' must therefore be sized to at least (64, 107).
    ''' </summary>
    Public Sub MoveTeki1_1_V18_108_En_R_Val0_0_0()
        ' All 65 rows are moved and hit-tested on every call, including rows the current stage
        ' does not draw. A bullet left active in such a row keeps moving and can still set
        ' ch_Jiki1_1_BonBon until it leaves the area.
        For Kazu0 As Integer = 0 To 64
            For Kazu1 As Integer = 0 To 107
                ' Inactive slots are skipped entirely, so a parked slot costs only this check.
                If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                    ' dx and dy are both 16, so each step is 16·(cos dr, sin dr), a move of length
                    ' 16. dr = π, for example, moves the bullet 16 pixels to the left.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) += _
                        ch_Teki1_1_V18_108_En_R_Val0_0_0_dx(Kazu0, Kazu1) *
                        Math.Cos(ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1))
                    ' A positive sin(dr) increases y. Since screen y grows downward, headings
                    ' between 0 and π move the bullet down.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) += _
                        ch_Teki1_1_V18_108_En_R_Val0_0_0_dy(Kazu0, Kazu1) *
                        Math.Sin(ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1))

                    ' A bullet is removed once it passes 60 beyond the play area. The horizontal
                    ' edges are shifted by WG; the vertical edges are not.
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) <= -60 + WG Or
                       ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) >= FieldWidth + 60 + WG Or
                       ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) <= -60 Or
                       ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) >= FieldHeight + 60 Then

                        ' A removed bullet is parked at FieldWidth + 2550 with zero speed and marked
                        ' inactive, which frees the slot for PutTeki1_1_V18_108_En_R_Val0_0_0.
                        ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = FieldWidth + 2550
                        ' The slot is parked at the same place InitTeki1_1_V18_108_En_L_Val1_0_0
                        ' uses for its own group. dr, stf and the other fields stay as they are
                        ' until the next spawn overwrites them.
                        ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = (FieldHeight - 10) / 2
                        ch_Teki1_1_V18_108_En_R_Val0_0_0_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_R_Val0_0_0_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_R_Val0_0_0_active(Kazu0, Kazu1) = 0
                    End If

                    ' The hit test runs even for a bullet parked in this same frame. Any bullet
                    ' with x at or below 0 can never hit.
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) > 0 Then
                        ' A hit only counts while ch_Jiki1_1_Active is 1 or ch_Jiki1_1_BonBon is
                        ' still 0.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The bullet centre (x + 5, y + 5) must fall inside a box from
                            ' ch_Jiki1_1_Px + 20 to + 50 and from ch_Jiki1_1_Py + 30 to + 70. That
                            ' box is 30 wide and 40 tall.
                            If ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Px + 20 And
                               ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Px + 50 Then
                                ' With ch_Jiki1_1_Px = 100 and ch_Jiki1_1_Py = 200, a hit needs x
                                ' from 115 to 145 and y from 225 to 265, both ends included.
                                If ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Py + 30 And
                                   ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the flag is set here. The bullet stays active and keeps
                                    ' moving.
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
