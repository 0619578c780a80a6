' Places and activates entries of the Teki1_1_C_V2_Val2_0_0 arrays. Each source index Kazu0 owns
' slots addressed by Kazu1, where Kazu1 0 to 19 and 20 to 39 form two copies set on opposite sides
' of the source point (ch_Teki1_1_Px, ch_Teki1_1_Py). SetTeki1_1_C_V2_Val2_0_0 is the per-call
' driver: it advances a per-source counter and, for sources picked by m_Back_No, asks a SetPtn
' helper whether the counter has reached a firing step. The helpers call PutTeki1_1_C_V2_Val2_0_0,
' which fills the slot's position, step and state arrays and marks it active. All methods share
' the Form1 arrays and m_Back_No, and every Kazu0 the driver selects for a given m_Back_No has a
' matching placement branch in Put.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Initialises one slot (Kazu0, Kazu1) from its source's position and the ch_Teki1_1_Rt1_n
    ''' values of that source. The x and y formulas are chosen first by m_Back_No and then by the
    ''' Kazu0 range. Kazu1 0 to 19 get the lower-x copy and 20 to 39 the higher-x copy. The per-slot
    ''' counters and flags are then reset.
    ''' </summary>
    Public Sub PutTeki1_1_C_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' A slot that is still active is left untouched, so a slot is placed again only after its
        ' active flag has gone back to 0.
        If ch_Teki1_1_C_V2_Val2_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No = 1 Then

                ' And binds tighter than Or in VB, so this reads as 35 to 41 or 42 to 44, that is,
                ' every Kazu0 from 35 to 44. Because And is not short-circuiting, every comparison
                ' is evaluated.
                If Kazu0 >= 35 And Kazu0 <= 41 Or Kazu0 >= 42 And Kazu0 <= 44 Then

                    ' The constants fold together. For example, with all Rt1 values 0 and Px 100,
                    ' this gives 100-25-40+40 = 75, while the line two below gives 100-25+40+40 =
                    ' 155. The two copies therefore sit 40 plus the Rt1 terms either side of
                    ' Px+15.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 20.0 + 20.0
                    ' Both copies share one y, which folds to Py + 126 (-5+21-13+11+32+80).
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 + 32 + 80
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 20.0 + 20.0
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 + 32 + 80
                    ' Every branch in this method sets the same dx, dy and dr; only the x and y
                    ' formulas differ between branches.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2

                End If

                ' Here the two copies are not centred on one point. The lower copy folds to Px -
                ' 36 minus the Rt1 terms, the higher to Px + 68 plus them. Both are at y = Py +
                ' 160.
                If Kazu0 >= 45 And Kazu0 <= 47 Then

                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 11.0
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 61 + 96
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 15.0 + 38.0
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 61 + 96
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2

                End If

                ' Kazu0 56 has its own branch under each of the four m_Back_No values, each with
                ' different offsets.
                If Kazu0 = 56 Then

                    ' The lower copy folds to Px - 10 minus the Rt1 terms, the higher to Px + 40
                    ' plus them. y is Py + 36.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 2.8 * ch_Teki1_1_Rt1_3(Kazu0) + 25.0
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 14 - 45 + 100
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 2.8 * ch_Teki1_1_Rt1_3(Kazu0) + 25.0
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 14 - 45 + 100
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2

                End If

            End If

            ' The m_Back_No blocks are independent If statements, but only one can match because
            ' each tests a different value.
            If m_Back_No = 2 Then

                If Kazu0 >= 11 And Kazu0 <= 13 Then

                    ' Only Rt1_2 widens the spread here. With Rt1_2 = 10 the copies land at Px -
                    ' 27 and Px + 57, with y at Py + 33.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 30.0
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 12 + 60
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 30.0
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 12 + 60
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2

                End If

                If Kazu0 >= 30 And Kazu0 <= 33 Then

                    ' y folds to Py + 45 (-10-24-41+120); the spread grows with Rt1_2 and Rt1_3.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) - 3.6 * ch_Teki1_1_Rt1_3(Kazu0) + 30.0
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 - 41 + 120
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 3.6 * ch_Teki1_1_Rt1_3(Kazu0) + 30.0
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 - 41 + 120
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2

                End If

                If Kazu0 >= 39 And Kazu0 <= 43 Then

                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 0.6 * ch_Teki1_1_Rt1_3(Kazu0) + 35.0
                    ' Unlike the earlier branches, y also depends on Rt1_3. It folds to Py + 13 -
                    ' 3*Rt1_3, so Rt1_3 = 5 gives Py - 2.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 25 - 42 - 85 + 30 - 3 * ch_Teki1_1_Rt1_3(Kazu0) + 140
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 0.6 * ch_Teki1_1_Rt1_3(Kazu0) + 35.0
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 25 - 42 - 85 + 30 - 3 * ch_Teki1_1_Rt1_3(Kazu0) + 140
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2

                End If

                If Kazu0 = 56 Then

                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 1.9 * ch_Teki1_1_Rt1_2(Kazu0) + 35.0
                    ' y folds to Py + 19 - 4*Rt1_3, and x spreads by 1.9*Rt1_2 on each side.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0) + 160
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 1.9 * ch_Teki1_1_Rt1_2(Kazu0) + 35.0
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0) + 160
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2

                End If

            End If

            If m_Back_No = 3 Then

                If Kazu0 >= 44 And Kazu0 <= 46 Then

                    ' Copies sit 25 + 0.8*Rt1_2 either side of Px + 15, at y = Py + 22.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 25.0
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 23 + 50
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 25.0
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 23 + 50
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2

                End If

                If Kazu0 = 56 Then

                    ' y folds to Py + 48, and the spread grows with both Rt1_2 and Rt1_3.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 4 * ch_Teki1_1_Rt1_3(Kazu0) + 30.0
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 - 38 + 120
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 30.0
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 - 38 + 120
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2

                End If

            End If

            If m_Back_No = 4 Then

                If Kazu0 >= 24 And Kazu0 <= 28 Then

                    ' Copies sit 46 + 0.3*Rt1_2 either side of Px + 15, so Rt1_2 = 10 gives Px -
                    ' 34 and Px + 64, both at y = Py + 37.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 31 - 46 - 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 46.0
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 36 - 112 + 200
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 31 + 46 + 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 46.0
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 36 - 112 + 200
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2

                End If

                If Kazu0 >= 29 And Kazu0 <= 34 Then

                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 0.2 * ch_Teki1_1_Rt1_3(Kazu0) + 50.0
                    ' This y folds to Py - 37 (-5-34-62-136+200), placing the copies above the
                    ' source point where the other branches place them below.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 - 62 - 136 + 200
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 0.2 * ch_Teki1_1_Rt1_3(Kazu0) + 50.0
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 - 62 - 136 + 200
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2

                End If

                If Kazu0 = 35 Then

                    ' No Rt1 term is used: the copies are fixed at Px - 13 and Px + 43, which is
                    ' 28 either side of Px + 15, at y = Py - 2.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 - 28
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 57 + 65
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 28
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 57 + 65
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2

                End If

                If Kazu0 = 36 Then

                    ' The extra -19 here and +19 two lines below push the copies to Px - 39 and Px
                    ' + 79 before the Rt1 terms, at y = Py + 74.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 40 - 1.7 * ch_Teki1_1_Rt1_2(Kazu0) - 3.4 * ch_Teki1_1_Rt1_3(Kazu0) + 40.0 - 19.0
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 - 63 + 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 40 + 1.7 * ch_Teki1_1_Rt1_2(Kazu0) + 3.4 * ch_Teki1_1_Rt1_3(Kazu0) + 40.0 + 19.0
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 - 63 + 180
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2

                End If

                If Kazu0 = 56 Then

                    ' y folds to Py - 27. Rt1_3 enters with weight 1, so the spread is 50 +
                    ' 1.2*Rt1_2 + Rt1_3 either side of Px + 15.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 1 * ch_Teki1_1_Rt1_3(Kazu0) + 50.0
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 34 - 44 - 129 + 200
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 1 * ch_Teki1_1_Rt1_3(Kazu0) + 50.0
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 34 - 44 - 129 + 200
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2

                End If


            End If

            ' These resets run for every placed slot, whether or not a position branch above
            ' matched. If none matched, x, y, dx, dy and dr keep the values they already held.
            ch_Teki1_1_C_V2_Val2_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val2_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val2_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V2_Val2_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val2_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting active last means the check at the top of this method will skip this slot on
            ' any later call until the flag is cleared.
            ch_Teki1_1_C_V2_Val2_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Places a single slot i when the source's counter equals 5*i. For example, i = 3 fires on
    ''' count 15.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_C_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 5 * i Then PutTeki1_1_C_V2_Val2_0_0(Kazu0, i)

    End Sub

    ''' <summary>
    ''' Places the pair i and 20+i together when the counter equals 5*i, so both copies of a pair
    ''' always appear on the same call.
    ''' </summary>
    Public Sub SetPtn5Teki1_1_C_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 5 * i Then PutTeki1_1_C_V2_Val2_0_0(Kazu0, i) : PutTeki1_1_C_V2_Val2_0_0(Kazu0, 20 + i)

    End Sub

    ''' <summary>
    ''' Same pairing as SetPtn5 but on a three-step spacing. For example, i = 4 fires on count 12.
    ''' </summary>
    Public Sub SetPtn3Teki1_1_C_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 3 * i Then PutTeki1_1_C_V2_Val2_0_0(Kazu0, i) : PutTeki1_1_C_V2_Val2_0_0(Kazu0, 20 + i)

    End Sub

    ''' <summary>
    ''' Call once per update for a source Kazu0. Pair placement depends on this method being called
    ''' repeatedly, because each call advances the counter by exactly one.
    ''' </summary>
    Public Sub SetTeki1_1_C_V2_Val2_0_0(ByVal Kazu0 As Integer)

        ' The increment happens before the loop, so from a counter of 0 the first check sees 1.
        ' Over one cycle, pairs i = 1 to 19 fire at counts 5, 10, up to 95.
        ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then

            ' The selected Kazu0 values match the branches in PutTeki1_1_C_V2_Val2_0_0 for
            ' m_Back_No 1 (35 to 44, 45 to 47 and 56). For any other Kazu0 the counter still
            ' increments here, but it is neither checked nor reset.
            If Kazu0 >= 35 And Kazu0 <= 47 Or Kazu0 = 56 Then

                ' At most one i can equal count/5 on a given call, so each call places no more
                ' than one pair.
                For i As Integer = 0 To 19

                    SetPtn5Teki1_1_C_V2_Val2_0_0(Kazu0, i)

                Next

                ' Resetting at 95 gives a 95-call cycle. It must come after the loop so that pair
                ' 19 still fires on count 95.
                If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 0

            End If

        End If

        If m_Back_No = 2 Then

            ' These are the same four Kazu0 groups that PutTeki1_1_C_V2_Val2_0_0 handles under
            ' m_Back_No 2.
            If Kazu0 >= 11 And Kazu0 <= 13 Or Kazu0 >= 30 And Kazu0 <= 33 Or Kazu0 >= 39 And Kazu0 <= 43 Or Kazu0 = 56 Then

                For i As Integer = 0 To 19

                    SetPtn5Teki1_1_C_V2_Val2_0_0(Kazu0, i)

                Next

                If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 0

            End If


        End If

        If m_Back_No = 3 Then

            ' Matches the two branches in PutTeki1_1_C_V2_Val2_0_0 for m_Back_No 3 (44 to 46 and
            ' 56).
            If Kazu0 >= 44 And Kazu0 <= 46 Or Kazu0 = 56 Then

                For i As Integer = 0 To 19

                    SetPtn5Teki1_1_C_V2_Val2_0_0(Kazu0, i)

                Next

                If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 0

            End If


        End If

        If m_Back_No = 4 Then

            ' 24 to 36 covers the four Put branches for 24 to 28, 29 to 34, 35 and 36, and 56 has
            ' its own branch.
            If Kazu0 >= 24 And Kazu0 <= 36 Or Kazu0 = 56 Then

                For i As Integer = 0 To 19

                    SetPtn5Teki1_1_C_V2_Val2_0_0(Kazu0, i)

                Next

                If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 0

            End If


        End If

    End Sub


End Class
