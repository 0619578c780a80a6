' Spawns entries into per-Kazu0 tables of 40 slots each, then keeps re-spawning them on a fixed
' count cycle. SetTeki1_1_C_V2_Val3_0_0 advances a per-Kazu0 counter on every call. Through
' SetPtn5Teki1_1_C_V2_Val3_0_0 it asks PutTeki1_1_C_V2_Val3_0_0 to fill the mirrored pair of slots
' i and 20+i each time the counter reaches 5*i. PutTeki1_1_C_V2_Val3_0_0 fills only inactive
' slots. It places each entry relative to ch_Teki1_1_Px/Py, using offsets chosen by m_Back_No and
' Kazu0, and gives it a speed and angle before marking it active. The counter array, the active
' array and m_Back_No are the state these methods share.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form





    ''' <summary>
    ''' Kazu0 selects the row in the ch_Teki1_1_Px/Py/Rt1_* arrays, and Kazu1 selects the slot.
    ''' Slots 0 to 19 are placed on one side and slots 20 to 39 on the other, so that SetPtn5 can
    ''' fill a pair of slots at matching distances from a shared centre.
    ''' </summary>
    Public Sub PutTeki1_1_C_V2_Val3_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' Only an inactive slot is refilled, so calling this on a live slot has no effect and
        ' leaves its position and counters untouched.
        If ch_Teki1_1_C_V2_Val3_0_0_active(Kazu0, Kazu1) = 0 Then
            'Back1S
            If m_Back_No = 1 Then
                ' After the constants are folded, the left slot starts at Px-5-0.8*Rt1_2 and the
                ' right slot at Px+35+0.8*Rt1_2, both at Py+56. With Rt1_2 = 10 that gives Px-13
                ' and Px+43, which mirror about Px+15.
                If Kazu0 >= 35 And Kazu0 <= 37 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 5 - 20) - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 20
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 + 21 + 40)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 5 + 20) + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 20
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 + 21 + 40)
                    End If
                    ' The two range checks below cover both halves. Every slot 0 to 39 in this
                    ' Kazu0 group therefore gets the same dx, dy and angle, whichever side it was
                    ' placed on.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_C_V2_Val3_0_0_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' This is 90 degrees converted to radians, about 1.5708.
                        ch_Teki1_1_C_V2_Val3_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                End If
                ' After folding, y is Py+208. The x term is Px+7 for the left slot and Px+21 for
                ' the right slot, and each side then moves outward by its weighted Rt1_2, Rt1_3
                ' and Rt1_4 values. Unlike the group above, the fixed parts here are not the same
                ' distance from Px+15.
                If Kazu0 >= 45 And Kazu0 <= 47 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 25 - 40) - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 20 + 14 + 38
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 + 32 + 66 + 96)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 25 + 40) + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 20 - 14
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 + 32 + 66 + 96)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_C_V2_Val3_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                End If
                ' After folding, the left slot starts at Px-10-0.5*Rt1_2 and the right slot at
                ' Px+40+0.5*Rt1_2, both at Py-6.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 10 - 25) - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 14 - 87 + 100)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 10 + 25) + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 14 - 87 + 100)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_C_V2_Val3_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                End If
            End If

            'Back2S
            If m_Back_No = 2 Then
                ' This is the only group whose y also depends on an Rt value. It folds to
                ' Py+24-3*Rt1_2, so with Rt1_2 = 5 both slots start at Py+9. The x terms fold to
                ' Px-11 and Px+41, each moved outward by 1.1*Rt1_2+0.5*Rt1_3.
                If Kazu0 >= 30 And Kazu0 <= 33 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 11 - 26) - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) - 0.5 * ch_Teki1_1_Rt1_3(Kazu0) + 26
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 10 - 24 - 41 - 51 + 30 - 3 * ch_Teki1_1_Rt1_2(Kazu0) + 120)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 11 + 26) + 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 0.5 * ch_Teki1_1_Rt1_3(Kazu0) + 26
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 10 - 24 - 41 - 51 + 30 - 3 * ch_Teki1_1_Rt1_2(Kazu0) + 120)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_C_V2_Val3_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                End If
                ' This folds to Px-55-0.6*Rt1_2 and Px+85+0.6*Rt1_2 for x, and to Py-94-4*Rt1_3
                ' for y, so a larger Rt1_3 moves both slots toward smaller y.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 55 - 70) - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 70
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0) - 53 + 100)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 55 + 70) + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 70
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0) - 53 + 100)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_C_V2_Val3_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                End If
            End If

            'Back3S
            If m_Back_No = 3 Then
                ' The fixed parts fold to Px-25 and Px+55 for x and to Py-1 for y. The sides then
                ' spread further by 0.8*Rt1_2+2.2*Rt1_3.
                If Kazu0 >= 44 And Kazu0 <= 46 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 25 - 40) - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 23 - 53 + 80)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 25 + 40) + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 23 - 53 + 80)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_C_V2_Val3_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                End If
                ' This folds to Px-22-1.6*Rt1_2 and Px+52+1.6*Rt1_2 for x, and to Py-71 for y.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 22 - 37) - 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 37
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 178 - 88 + 200)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 22 + 37) + 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 37
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 5 - 178 - 88 + 200)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_C_V2_Val3_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                End If
            End If

            'Back4S
            If m_Back_No = 4 Then
                ' This folds to Px-85 and Px+115 for x before the 1.1*Rt1_2+2.1*Rt1_3 spread, and
                ' to Py-40 for y.
                If Kazu0 = 35 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 85 - 100) - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) - 2.1 * ch_Teki1_1_Rt1_3(Kazu0) + 100
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 10 + 24 - 42 - 37 - 75 + 100)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 85 + 100) + 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 2.1 * ch_Teki1_1_Rt1_3(Kazu0) + 100
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 10 + 24 - 42 - 37 - 75 + 100)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_C_V2_Val3_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                End If
                ' This uses exactly the same formulas as Kazu0 = 35, so the two rows differ only
                ' through their own Px, Py and Rt values.
                If Kazu0 = 36 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 85 - 100) - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) - 2.1 * ch_Teki1_1_Rt1_3(Kazu0) + 100
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 10 + 24 - 42 - 37 - 75 + 100)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 85 + 100) + 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 2.1 * ch_Teki1_1_Rt1_3(Kazu0) + 100
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 10 + 24 - 42 - 37 - 75 + 100)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_C_V2_Val3_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                End If
            End If


            ' These resets run for every slot that was inactive, whether or not one of the
            ' branches above matched. A reused slot therefore starts its own counters and state
            ' from zero, with stf set to 1.
            ch_Teki1_1_C_V2_Val3_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val3_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val3_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V2_Val3_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val3_0_0_bonbon_cnt(Kazu0, Kazu1) = 0


            ' The slot is marked active only after all of its fields are written. This is also
            ' what makes the check at the top skip the slot until it is set back to 0.
            ch_Teki1_1_C_V2_Val3_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub


    ''' <summary>
    ''' This fills a single slot i when the Kazu0 counter equals 5*i, for example slot 3 at count
    ''' 15.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_C_V2_Val3_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val3_0_0(Kazu0, i)
        End If


    End Sub

    ''' <summary>
    ''' This fills slot i and its mirror slot 20+i at the same count. For example, at count 5 with i
    ''' = 1 it fills slots 1 and 21.
    ''' </summary>
    Public Sub SetPtn5Teki1_1_C_V2_Val3_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val3_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val3_0_0(Kazu0, 20 + i)
        End If


    End Sub

    ''' <summary>
    ''' This works like the paired version but uses a 3-count interval, so i = 4 fires at count 12
    ''' and fills slots 4 and 24.
    ''' </summary>
    Public Sub SetPtn3Teki1_1_C_V2_Val3_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_C_V2_Val3_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val3_0_0(Kazu0, 20 + i)
        End If


    End Sub


    ''' <summary>
    ''' This advances the Kazu0 counter once per call and then tests all 20 pair indices against it.
    ''' The Kazu0 sets checked here match those PutTeki1_1_C_V2_Val3_0_0 positions for each
    ''' m_Back_No, so rows outside those sets only have their counter incremented.
    ''' </summary>
    Public Sub SetTeki1_1_C_V2_Val3_0_0(ByVal Kazu0 As Integer)


        ' The counter is incremented before the checks, and the reset to 0 comes after them. In a
        ' steady cycle the loop therefore sees values 1 to 95. Pair 1/21 fires at 5, pair 2/22 at
        ' 10, and so on up to pair 19/39 at 95.
        ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) += 1

        'Back1S
        If m_Back_No = 1 Then
            ' At most one i can match a given count, because each i needs a distinct multiple of
            ' 5. Each call therefore fills at most one pair.
            If (Kazu0 >= 35 And Kazu0 <= 37) Or (Kazu0 >= 45 And Kazu0 <= 47) Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val3_0_0(Kazu0, i)
                Next
                ' When the counter reaches 95, the last pair has just fired and the count goes
                ' back to 0. The next call then starts the next cycle at 1. Any pair still active
                ' from the previous cycle is skipped by the active check.
                If ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If


        'Back2S
        If m_Back_No = 2 Then
            ' This uses the same 5-count, 95-long cycle as the first m_Back_No case, applied to
            ' rows 30 to 33 and row 56.
            If (Kazu0 >= 30 And Kazu0 <= 33) Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val3_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If

        'Back3S
        If m_Back_No = 3 Then
            ' This uses the same cycle, applied to rows 44 to 46 and row 56.
            If (Kazu0 >= 44 And Kazu0 <= 46) Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val3_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If

        'Back4S
        If m_Back_No = 4 Then
            ' This uses the same cycle, applied only to rows 35 and 36.
            If Kazu0 = 35 Or Kazu0 = 36 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val3_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If


    End Sub
End Class
