' Places pairs of entries in two columns around enemy units, choosing the layout from the stage
' value m_Back_No and the unit index Kazu0. SetTeki1_1_BW_V2_Val2_0_0 advances a unit's counter
' and passes each loop index to SetPtn4Teki1_1_BW_V2_Val2_0_0. On counter values that are
' multiples of four, that method asks PutTeki1_1_BW_V2_Val2_0_0 to fill a left-column slot (0–19)
' and its right-column partner (20–39). PutTeki1_1_BW_V2_Val2_0_0 computes the slot's position
' from the unit's Px/Py and Rt1_* values, sets fixed step and angle values, resets the slot's
' counters and marks it active. All per-slot state lives in Form1 arrays indexed by (unit, slot),
' and a slot is only rewritten while its active flag is 0.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Kazu1 0–19 takes the left-hand formula of each block and 20–39 takes the mirrored right-hand
    ''' one. Which block applies depends on m_Back_No together with the index range that Kazu0 falls
    ''' into.
    ''' </summary>
    Public Sub PutTeki1_1_BW_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' An active slot is skipped entirely, so calling this again before the slot's active flag
        ' returns to 0 changes nothing.
        If ch_Teki1_1_BW_V2_Val2_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                ' These Kazu0 ranges must match the ones tested in SetTeki1_1_BW_V2_Val2_0_0 for
                ' the same m_Back_No, or the counter would fire calls that land in no block.
                If Kazu0 >= 32 And Kazu0 <= 34 Then '小隊(1)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Worked example: Px=100, Rt1_2=10 and Rt1_3=Rt1_4=0 give x = 100-25-40-8
                        ' = 27. The constant terms of y reduce to Py+14.
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0)
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' The same Rt terms appear with the opposite sign, plus 80, so the
                        ' right-hand x for the example above is 100-25+40+8+80 = 203. Larger Rt
                        ' values therefore push the two columns further apart.
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 80
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' Every block in this method sets dx=dy=15 and dr=π/2 radians; only x and
                        ' y differ between blocks.
                        ch_Teki1_1_BW_V2_Val2_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val2_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dr(Kazu0, Kazu1) = 1.5707963267948966
                    End If
                End If
                ' Unlike group (1), this group adds an Rt1_5 term, and its y works out to Py-20,
                ' which is 34 lower in value than group (1).
                If Kazu0 >= 38 And Kazu0 <= 41 Then '小隊(2)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.2 * ch_Teki1_1_Rt1_5(Kazu0) + 70 + 21
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 3.2 * ch_Teki1_1_Rt1_5(Kazu0) + 70 - 21
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val2_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dr(Kazu0, Kazu1) = 1.5707963267948966
                    End If
                End If
                If Kazu0 >= 45 And Kazu0 <= 47 Then '小隊(3)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The constant terms of y reduce to Py-145 for this group.
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.2 * ch_Teki1_1_Rt1_5(Kazu0) - 31 - 20
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 85
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 3.2 * ch_Teki1_1_Rt1_5(Kazu0) + 140 - 29 - 20 + 100
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 85
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val2_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dr(Kazu0, Kazu1) = 1.5707963267948966
                    End If
                End If
                ' Only unit 56 uses this block; its coefficients differ from the other groups, and
                ' y reduces to Py-274.
                If Kazu0 = 56 Then '小隊(4)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 2.8 * ch_Teki1_1_Rt1_3(Kazu0) - 2.8 * ch_Teki1_1_Rt1_4(Kazu0) - 5.6 * ch_Teki1_1_Rt1_5(Kazu0)
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 14 - 45 + 23 + 14 - 247
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 2.8 * ch_Teki1_1_Rt1_3(Kazu0) + 2.8 * ch_Teki1_1_Rt1_4(Kazu0) + 5.6 * ch_Teki1_1_Rt1_5(Kazu0) + 116
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 14 - 45 + 23 + 14 - 247
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val2_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dr(Kazu0, Kazu1) = 1.5707963267948966
                    End If
                End If
            End If
            If m_Back_No = 2 Then
                If Kazu0 >= 30 And Kazu0 <= 33 Then '小隊(1)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The -108 and +108 cancel, so the left x is Px-93 minus the Rt terms. The
                        ' right-hand x is Px+123 plus the same terms, and y is Py-79 on both
                        ' sides.
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 93 - 108 - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) - 3.6 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 108
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 - 41 - 29 + 25
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 93 + 108 + 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 3.6 * ch_Teki1_1_Rt1_3(Kazu0) + 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 108
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 - 41 - 29 + 25
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val2_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dr(Kazu0, Kazu1) = 1.5707963267948966
                    End If
                End If
                If Kazu0 >= 39 And Kazu0 <= 43 Then '小隊(2)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.9 * ch_Teki1_1_Rt1_3(Kazu0) - 4.1 * ch_Teki1_1_Rt1_4(Kazu0) - 3.4 * ch_Teki1_1_Rt1_4(Kazu0)
                        ' y reduces to Py-97 for both columns of this group.
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 25 - 42 + 20 - 45
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.9 * ch_Teki1_1_Rt1_3(Kazu0) + 4.1 * ch_Teki1_1_Rt1_4(Kazu0) + 3.4 * ch_Teki1_1_Rt1_4(Kazu0) + 100
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 25 - 42 + 20 - 45
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val2_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dr(Kazu0, Kazu1) = 1.5707963267948966
                    End If
                End If
            End If
            If m_Back_No = 3 Then
                If Kazu0 >= 20 And Kazu0 <= 23 Then '小隊(1)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Only Rt1_2 is used here, with coefficient 1. The left x reduces to
                        ' Px-139-Rt1_2, the right x to Px+173+Rt1_2, and y to Py-108.
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - ch_Teki1_1_Rt1_2(Kazu0) - 84
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 77
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + ch_Teki1_1_Rt1_2(Kazu0) + 46 + 112
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 77
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val2_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dr(Kazu0, Kazu1) = 1.5707963267948966
                    End If
                End If
            End If
            ' This reset runs for every inactive slot, even when no block above matched Kazu0.
            ' Setting active to 1 last means the slot is not placed again until the flag is
            ' cleared.
            ch_Teki1_1_BW_V2_Val2_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val2_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val2_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_BW_V2_Val2_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val2_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val2_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Places a single slot with no right-hand partner, firing when the unit's counter equals 5*i;
    ''' for example, i=3 fires at counter 15.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_BW_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        If ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = (5 * i) Then
            Call PutTeki1_1_BW_V2_Val2_0_0(Kazu0, i)
        End If

    End Sub

    Public Sub SetPtn4Teki1_1_BW_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        ' Fires on multiples of four. For example, with i=5 the counter value 20 places slots 5
        ' and 25 in the same tick.
        If ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = (4 * i) Then
            Call PutTeki1_1_BW_V2_Val2_0_0(Kazu0, i)
            ' The partner index 20+i links left slot i to right slot 20+i, which falls into the
            ' 20–39 branch of PutTeki1_1_BW_V2_Val2_0_0.
            Call PutTeki1_1_BW_V2_Val2_0_0(Kazu0, 20 + i)
        End If

    End Sub

    ''' <summary>
    ''' Each call is one counter step for unit Kazu0. For units in the listed ranges of the current
    ''' m_Back_No, it checks all twenty pair indices against the new counter value.
    ''' </summary>
    Public Sub SetTeki1_1_BW_V2_Val2_0_0(ByVal Kazu0 As Integer)

        Dim i As Integer

        ' The increment happens before any check and for every Kazu0. A unit outside the listed
        ' ranges is never reset, so its counter keeps growing.
        ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then
            ' These are the same unit groups that PutTeki1_1_BW_V2_Val2_0_0 handles for stage 1,
            ' so every pair placed here gets real coordinates.
            If (Kazu0 >= 32 And Kazu0 <= 34) Or (Kazu0 >= 38 And Kazu0 <= 41) Or (Kazu0 >= 45 And Kazu0 <= 47) Or Kazu0 = 56 Then

                ' Because the counter is incremented first, the values checked after a reset are 1
                ' through 76. These match 4*i for i = 1…19, so one pair is placed every four
                ' calls.
                For i = 0 To 19
                    Call SetPtn4Teki1_1_BW_V2_Val2_0_0(Kazu0, i)
                Next i

                ' The reset comes after the loop, so at 76 the pair for i=19 (slots 19 and 39) is
                ' placed before the counter returns to 0. This makes one cycle 76 calls long.
                If ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If

        If m_Back_No = 2 Then
            ' Stage 2 uses two groups, matching the two blocks of PutTeki1_1_BW_V2_Val2_0_0 under
            ' m_Back_No = 2.
            If (Kazu0 >= 30 And Kazu0 <= 33) Or (Kazu0 >= 39 And Kazu0 <= 43) Then

                For i = 0 To 19
                    Call SetPtn4Teki1_1_BW_V2_Val2_0_0(Kazu0, i)
                Next i

                If ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If

        If m_Back_No = 3 Then
            ' Stage 3 has a single group, units 20–23, using the same 76-call cycle as the other
            ' stages.
            If (Kazu0 >= 20 And Kazu0 <= 23) Then

                For i = 0 To 19
                    Call SetPtn4Teki1_1_BW_V2_Val2_0_0(Kazu0, i)
                Next i

                If ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If

    End Sub

End Class
