' Drives a repeating bullet pattern for enemy slots. Each Set call advances a per-enemy counter.
' On every second tick it fires one of 36 bullet indices into two parallel bullet sets, and
' m_Back_No decides which enemy indices may fire. The Move calls advance every active bullet of
' each set. A bullet that leaves the field plus a 60-unit margin is parked off-screen and
' deactivated, the same state the init routine writes into every slot of the _0_0_1 set.
Imports System.Math
Imports System.Drawing.Drawing2D
Imports DxLibDLL.DX
Imports System.Media

Partial Public Class Form1
    Inherits Form

    Public Sub Put_Ptn_Teki1_1_V36_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)

        ' Fires index ie1 only when the counter reaches that index's own even tick. Counter 2
        ' fires ie1 0, counter 10 fires ie1 4 and counter 72 fires ie1 35, so both sets gain one
        ' new bullet index every second Set call.
        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 2 + ie1 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, ie1)
            PutTeki1_1_V36_Val0_0_1(Kazu0, ie1)
        End If

    End Sub

    Public Sub SetTeki1_1_V36_Val0_0_0(ByVal Kazu0 As Integer)

        ' m_Back_No selects which Kazu0 indices may fire. For any other value or index, the
        ' counter is left untouched.
        If m_Back_No = 1 Then
            If Kazu0 >= 14 And Kazu0 <= 44 Then
                ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) += 1
                For ie1 As Integer = 0 To 35
                    Put_Ptn_Teki1_1_V36_Val0_0_0(Kazu0, ie1)
                Next
                ' The reset runs after the loop, so tick 72 still fires ie1 35 before the counter
                ' drops to 0. The cycle is 72 calls long and restarts at tick 1.
                If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 6 * 12 Then
                    ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If
        If m_Back_No = 2 Then
            ' And binds tighter than Or, so each line is one inclusive range. Together they admit
            ' 0 to 19, 30 to 53, and 56.
            If Kazu0 >= 0 And Kazu0 <= 19 Or
                Kazu0 >= 30 And Kazu0 <= 33 Or
                Kazu0 >= 34 And Kazu0 <= 38 Or
                Kazu0 >= 39 And Kazu0 <= 43 Or
                Kazu0 >= 44 And Kazu0 <= 53 Or
                Kazu0 = 56 Then
                ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) += 1
                For ie1 As Integer = 0 To 35
                    Put_Ptn_Teki1_1_V36_Val0_0_0(Kazu0, ie1)
                Next
                If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 6 * 12 Then
                    ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If

        If m_Back_No = 3 Then
            If Kazu0 >= 10 And Kazu0 <= 33 Or Kazu0 >= 44 And Kazu0 <= 56 Then
                ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) += 1
                For ie1 As Integer = 0 To 35
                    Put_Ptn_Teki1_1_V36_Val0_0_0(Kazu0, ie1)
                Next
                If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 6 * 12 Then
                    ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If
        If m_Back_No = 4 Then
            If Kazu0 >= 0 And Kazu0 <= 3 Or Kazu0 >= 24 And Kazu0 <= 41 Or Kazu0 = 56 Then
                ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) += 1
                For ie1 As Integer = 0 To 35
                    Put_Ptn_Teki1_1_V36_Val0_0_0(Kazu0, ie1)
                Next
                If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 6 * 12 Then
                    ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If

    End Sub 'SetTeki1_1_V36_Val0
    Public Sub MoveTeki1_1_V36_Val0_0_0()
        ' Each set has its own wrapper that hands its arrays to the shared routine. Put_Ptn fills
        ' both sets on the same tick.
        MoveTeki1_1_V36(ch_Teki1_1_V36_Val0_0_0_x, ch_Teki1_1_V36_Val0_0_0_y, ch_Teki1_1_V36_Val0_0_0_dx, ch_Teki1_1_V36_Val0_0_0_dy, ch_Teki1_1_V36_Val0_0_0_dr, ch_Teki1_1_V36_Val0_0_0_active)
    End Sub
    Public Sub MoveTeki1_1_V36_Val0_0_1()
        MoveTeki1_1_V36(ch_Teki1_1_V36_Val0_0_1_x, ch_Teki1_1_V36_Val0_0_1_y, ch_Teki1_1_V36_Val0_0_1_dx, ch_Teki1_1_V36_Val0_0_1_dy, ch_Teki1_1_V36_Val0_0_1_dr, ch_Teki1_1_V36_Val0_0_1_active)
    End Sub
    ''' <summary>
    ''' Moves one V36 bullet set (_0_0_0 or _0_0_1), whose arrays are passed in.
    ''' </summary>
    Private Sub MoveTeki1_1_V36(V36_x(,) As Double, V36_y(,) As Double, V36_dx(,) As Integer, V36_dy(,) As Integer, V36_dr(,) As Double, V36_active(,) As Integer)
        For ix As Integer = 0 To 64
            For ie1 As Integer = 0 To 35
                If V36_active(ix, ie1) = 1 Then
                    ' dx and dy are separate integer speeds that scale the cosine and sine of
                    ' heading dr, so the two axes can move at different rates.
                    V36_x(ix, ie1) += V36_dx(ix, ie1) * Cos(V36_dr(ix, ie1))
                    V36_y(ix, ie1) += V36_dy(ix, ie1) * Sin(V36_dr(ix, ie1))
                    ' The exit box is shifted by WG horizontally and reaches 60 units past each
                    ' field edge. A bullet outside it is parked at the spot InitTeki uses and is
                    ' no longer moved.
                    If V36_x(ix, ie1) <= -60 + WG Or
                        V36_x(ix, ie1) >= FieldWidth + WG + 60 Or
                        V36_y(ix, ie1) <= -60 Or
                        V36_y(ix, ie1) >= FieldHeight + 60 Then
                        V36_x(ix, ie1) = FieldWidth + 2550
                        V36_y(ix, ie1) = (FieldHeight - 10) / 2
                        V36_dx(ix, ie1) = 0
                        V36_dy(ix, ie1) = 0
                        V36_active(ix, ie1) = 0
                    End If

                    If V36_x(ix, ie1) > 0 Then
                        ' The test runs while the player is active or the flag is still 0. The box
                        ' spans Px+20 to Px+30 in x and Py+30 to Py+70 in y, and any bullet inside
                        ' it sets ch_Jiki1_1_BonBon to 1.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            '自機に跳ね返った
                            If V36_x(ix, ie1) >= ch_Jiki1_1_Px + 20 And V36_x(ix, ie1) <= ch_Jiki1_1_Px + 30 Then
                                If V36_y(ix, ie1) >= ch_Jiki1_1_Py + 30 And V36_y(ix, ie1) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1

                                End If
                            End If
                        End If
                    End If

                End If
            Next
        Next
    End Sub 'MoveTeki1_1_V36_Val0
    Public Sub InitTeki1_1_V36_Val0_0_1()

        ' Puts all 65 by 36 slots of the _0_0_1 set into the parked, inactive state with zero
        ' speed, heading and counters. It also clears ch_Teki1_1_V36_Val0_0_1_cnt for each of the
        ' 65 indices.
        For ix1 As Integer = 0 To 64
            For ie1 As Integer = 0 To 35
                ch_Teki1_1_V36_Val0_0_1_x(ix1, ie1) = FieldWidth + 2550
                ch_Teki1_1_V36_Val0_0_1_y(ix1, ie1) = (FieldHeight - 10) / 2
                ch_Teki1_1_V36_Val0_0_1_dx(ix1, ie1) = 0
                ch_Teki1_1_V36_Val0_0_1_dy(ix1, ie1) = 0
                ch_Teki1_1_V36_Val0_0_1_dr(ix1, ie1) = 0
                ch_Teki1_1_V36_Val0_0_1_drt(ix1, ie1) = 0
                ch_Teki1_1_V36_Val0_0_1_acnt(ix1, ie1) = 0
                ch_Teki1_1_V36_Val0_0_1_bonbon(ix1, ie1) = 0
                ch_Teki1_1_V36_Val0_0_1_bonbon_cnt(ix1, ie1) = 0
                ch_Teki1_1_V36_Val0_0_1_active(ix1, ie1) = 0
            Next
            ch_Teki1_1_V36_Val0_0_1_cnt(ix1) = 0
        Next

    End Sub 'InitTeki1_1_V36_Val0


End Class
