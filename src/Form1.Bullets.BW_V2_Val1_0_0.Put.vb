' Places and arms one bullet slot, identified by an enemy index Kazu0 and a slot index Kazu1, but
' only when that slot's active flag is 0. The start point comes from that enemy's ch_Teki1_1_Px/Py
' plus a fixed offset and a weighted sum of its Rt1_2 to Rt1_6 values. m_Back_No and the range
' Kazu0 falls in select the formula. Slots 0 to 19 take a left point and slots 20 to 39 a right
' point, and the two are mostly mirrored about Px+15. Afterwards the per-slot counters are reset
' and active is set to 1, so repeating the call for the same slot does nothing until other code
' clears active.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Kazu0 indexes the per-enemy arrays (Px, Py, Rt1_n) and the first dimension of every per-slot
    ''' array. Kazu1 is the second dimension. Every value is read once, at the moment of placement,
    ''' so later changes to the enemy's Px/Py or Rt1_n do not move a bullet already placed here.
    ''' </summary>
    Sub PutTeki1_1_BW_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' 敵機移動の配置処理(雑魚1_1_BW_V2_Val1_0_0)
        If ch_Teki1_1_BW_V2_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
            ' The m_Back_No branches are separate If blocks, but only one can match. Within each
            ' branch the Kazu0 ranges do not overlap, so at most one formula block runs. If none
            ' matches (for example m_Back_No = 1 with Kazu0 = 50), x, y, dx, dy and dr keep
            ' whatever they held before, yet the reset and activation at the end still happen.
            If m_Back_No = 1 Then
                ' Enemies 19 to 21. Kazu1 values outside 0 to 39 get no position in any block.
                If Kazu0 >= 19 And Kazu0 <= 21 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left point is Px-25-0.5*Rt1_2. With Px = 200 and Rt1_2 = 10 this gives
                        ' 200-5-20-5 = 170.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0)
                        ' The y offset works out to Py+17-4.4*Rt1_3. The left and right points
                        ' share the same height in every block.
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 22 - 4.4 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' Right point is Px+55+0.5*Rt1_2. With the same numbers this is
                        ' 200-5+20+5+40 = 260, and (170+260)/2 = 215 = Px+15, the mirror centre.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 40
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 22 - 4.4 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                    ' Per-slot step values. Every slot in 0 to 39 gets the same number, 15 for
                    ' m_Back_No 1 and 2, 14 for the two m_Back_No 3 blocks at 53 and 56, and 10
                    ' for m_Back_No 4.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    ' Math.PI / 2 is 90 degrees in radians. Every block sets this same angle.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                ' In VB And binds tighter than Or, so this reads as 22..31 or 32..34, which
                ' together are simply enemies 22 to 34.
                If Kazu0 >= 22 And Kazu0 <= 31 Or Kazu0 >= 32 And Kazu0 <= 34 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                If Kazu0 >= 35 And Kazu0 <= 37 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.2 * ch_Teki1_1_Rt1_5(Kazu0) + 70
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 3.2 * ch_Teki1_1_Rt1_5(Kazu0) + 70
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                If Kazu0 >= 38 And Kazu0 <= 41 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Same as the 35 to 37 block but each side is pulled 61 toward the centre:
                        ' left Px+6-S, right Px+24-…+S. With S = 0 the pair is 18 apart around
                        ' Px+15.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.2 * ch_Teki1_1_Rt1_5(Kazu0) + 70 + 61
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 3.2 * ch_Teki1_1_Rt1_5(Kazu0) + 70 - 61
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                If Kazu0 >= 42 And Kazu0 <= 44 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Pulled in by 11 on each side: left Px-44-S, right Px+74+S.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.2 * ch_Teki1_1_Rt1_5(Kazu0) + 70 + 11
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 3.2 * ch_Teki1_1_Rt1_5(Kazu0) + 70 - 11
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                If Kazu0 >= 45 And Kazu0 <= 47 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 60
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 23 - 89 + 30 - 3 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0)
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 23 - 89 + 30 - 3 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                ' Enemy 56 has its own block in every m_Back_No branch, each with a different
                ' formula.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left point is Px+15-(0.5*Rt1_2+0.9*Rt1_3) and the right is Px+15 plus
                        ' the same sum. Height is a fixed Py-237.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 - 75 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 0.9 * ch_Teki1_1_Rt1_3(Kazu0) + 150
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 14 - 87 - 68 - 63
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 + 75 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 0.9 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 14 - 87 - 68 - 63
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
            End If
            ' Second layout. The same pairing of slot halves and the same reset logic apply.
            If m_Back_No = 2 Then
                If Kazu0 >= 11 And Kazu0 <= 13 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left point is Px-45-S and right is Px+75+S, centred on Px+15. Height is
                        ' Py+8.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 12 + 35
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 12 + 35
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                If Kazu0 >= 30 And Kazu0 <= 33 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Same x shape as enemies 11 to 13 with weights 1.1 and 3.6. Height is
                        ' Py-75.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) - 3.6 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 - 41
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 3.6 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 - 41
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                If Kazu0 >= 39 And Kazu0 <= 43 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left point is Px-83-S and right is Px+113+S, centre Px+15. Height is
                        ' Py-269.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 34 - 49 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.9 * ch_Teki1_1_Rt1_3(Kazu0) - 3 * ch_Teki1_1_Rt1_4(Kazu0)
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 25 - 42 - 197
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 34 + 49 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.9 * ch_Teki1_1_Rt1_3(Kazu0) + 3 * ch_Teki1_1_Rt1_4(Kazu0) + 98
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 25 - 42 - 197
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left point is Px-85-S and right Px+95+S, so this pair is centred on Px+5
                        ' rather than Px+15. S here spans Rt1_2 to Rt1_6. Height is Py-280.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 5.6 * ch_Teki1_1_Rt1_4(Kazu0) - 3.9 * ch_Teki1_1_Rt1_5(Kazu0) - 2.2 * ch_Teki1_1_Rt1_6(Kazu0)
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 + 30 - 47 - 58 - 164
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 5.6 * ch_Teki1_1_Rt1_4(Kazu0) + 3.9 * ch_Teki1_1_Rt1_5(Kazu0) + 2.2 * ch_Teki1_1_Rt1_6(Kazu0) + 80
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 + 30 - 47 - 58 - 164
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
            End If
            ' Third layout. Its blocks for enemies 53 and 56 use a step of 14 instead of 15.
            If m_Back_No = 3 Then
                If Kazu0 >= 20 And Kazu0 <= 23 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Rt1_2 enters with weight 1. Left point is Px-93-Rt1_2 and right
                        ' Px+125+Rt1_2, centre Px+16. Height is Py-169.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - ch_Teki1_1_Rt1_2(Kazu0) - 38
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 138
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + ch_Teki1_1_Rt1_2(Kazu0) + 46 + 64
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 138
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                If Kazu0 >= 44 And Kazu0 <= 46 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The +105 on the left cancels part of the -195. Left is Px-90-S and right
                        ' Px+120+S, centre Px+15. Height is Py-7.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 90 - 105 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0) - 5.3 * ch_Teki1_1_Rt1_4(Kazu0) + 105
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 23 - 53 + 26 + 48
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 90 + 105 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 5.3 * ch_Teki1_1_Rt1_4(Kazu0) + 105
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 23 - 53 + 26 + 48
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                If Kazu0 = 53 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Rt1_3 appears twice, so its effective weight is 3.7+1.2 = 4.9. Left is
                        ' Px-79-S and right Px+109+S. Height is Py-263.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 32 - 47 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0) - 1.2 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 22 - 40 - 196
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 32 + 47 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 1.2 * ch_Teki1_1_Rt1_3(Kazu0) + 94
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 22 - 40 - 196
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Rt1_4 appears twice with combined weight 7.5. Left is Px-161-S and right
                        ' Px+191+S, centre Px+15. Height is Py-230.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 73 - 88 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 4 * ch_Teki1_1_Rt1_3(Kazu0) - 4.2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.3 * ch_Teki1_1_Rt1_4(Kazu0)
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 - 38 - 50 - 108
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 73 + 88 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 4.2 * ch_Teki1_1_Rt1_4(Kazu0) + 3.3 * ch_Teki1_1_Rt1_4(Kazu0) + 176
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 - 38 - 50 - 108
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
            End If
            ' Fourth layout. Every block here uses a step of 10.
            If m_Back_No = 4 Then
                If Kazu0 >= 0 And Kazu0 <= 3 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' No Rt1_n terms, so the pair is fixed relative to the enemy. Left is
                        ' Px-35 and right Px+65, 100 apart around Px+15. Height is Py-5.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 + 30
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 100
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 + 30
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                If Kazu0 >= 24 And Kazu0 <= 28 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left is Px-118-S and right Px+147+S, so the centre sits at Px+14.5.
                        ' Height is Py-209.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 1.6 * ch_Teki1_1_Rt1_2(Kazu0) - 9 * ch_Teki1_1_Rt1_3(Kazu0) - 83
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 36 - 50 - 108
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 9 * ch_Teki1_1_Rt1_3(Kazu0) + 10 + 122
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 36 - 50 - 108
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                If Kazu0 >= 29 And Kazu0 <= 34 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Rt1_3 appears twice with combined weight 11.5. Left is Px-73-S and right
                        ' Px+103+S. Height is Py-206.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 29 - 44 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 4.7 * ch_Teki1_1_Rt1_3(Kazu0) - 6.8 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 - 62 - 105
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 29 + 44 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 4.7 * ch_Teki1_1_Rt1_3(Kazu0) + 6.8 * ch_Teki1_1_Rt1_3(Kazu0) + 88
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 - 62 - 105
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                If Kazu0 = 36 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The +100 cancels the -100 on the left, giving Px-85-S, and the right is
                        ' Px+115+S. Height is Py-232.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 1.7 * ch_Teki1_1_Rt1_2(Kazu0) - 3.4 * ch_Teki1_1_Rt1_3(Kazu0) - 4.9 * ch_Teki1_1_Rt1_4(Kazu0) - 0.3 * ch_Teki1_1_Rt1_5(Kazu0) + 100
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 - 63 - 33 - 93
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 + 100 + 1.7 * ch_Teki1_1_Rt1_2(Kazu0) + 3.4 * ch_Teki1_1_Rt1_3(Kazu0) + 4.9 * ch_Teki1_1_Rt1_4(Kazu0) + 0.3 * ch_Teki1_1_Rt1_5(Kazu0) + 100
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 - 63 - 33 - 93
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                If Kazu0 = 37 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left is Px-109-S and right Px+139+S. Height is Py-280.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 47 - 62 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 2.4 * ch_Teki1_1_Rt1_3(Kazu0) - 5.4 * ch_Teki1_1_Rt1_4(Kazu0)
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 + 17 - 258
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 47 + 62 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 2.4 * ch_Teki1_1_Rt1_3(Kazu0) + 5.4 * ch_Teki1_1_Rt1_4(Kazu0) + 124
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 + 17 - 258
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Rt1_3 has weight 1. Left is Px-85-S and right Px+115+S. Height is
                        ' Py-312, the highest offset in this method.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - ch_Teki1_1_Rt1_3(Kazu0) - 8.2 * ch_Teki1_1_Rt1_4(Kazu0)
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 34 - 44 - 129 - 85
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + ch_Teki1_1_Rt1_3(Kazu0) + 8.2 * ch_Teki1_1_Rt1_4(Kazu0) + 100
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 34 - 44 - 129 - 85
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
            End If
            ' These resets run for every newly placed slot, whatever branch ran above, so state
            ' from the slot's previous use does not carry over.
            ch_Teki1_1_BW_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ' stf is set to 1 on placement while the other per-slot counters start at 0.
            ch_Teki1_1_BW_V2_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_BW_V2_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' active is set last. From here on the guard at the top skips this slot, so the values
            ' just written stay until other code sets active back to 0.
            ch_Teki1_1_BW_V2_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

End Class
