' Fires and moves rings of enemy bullets held in two-dimensional arrays indexed by enemy number
' and bullet number. Each call of the setter advances one enemy's counter, and at fixed counts it
' launches one of six groups of 18 bullets. Each group forms a full circle spaced 20 degrees
' apart, with its first bullet aimed at the player. The placer starts each bullet at that enemy's
' position, chosen by the current m_Back_No. The mover steps every active bullet along its angle,
' retires bullets that leave the field margin and flags a player hit.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills slot (Kazu0, Kazu1) only if it is inactive, so a ring fired while earlier bullets of
    ''' the same group are still alive skips those slots. If Kazu0 matches no range for the current
    ''' background, x and y keep whatever values the slot last held.
    ''' </summary>
    Public Sub PutTeki1_1_V18_108_En_C_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                ' VB And binds tighter than Or, so each pair of comparisons forms one range. These
                ' ranges match the ones SetTeki uses for background 1.
                If Kazu0 >= 0 And Kazu0 <= 3 Or Kazu0 >= 8 And Kazu0 <= 34 Or Kazu0 >= 48 And Kazu0 <= 53 Then
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
                End If
            End If
            If m_Back_No = 2 Then
                If Kazu0 >= 0 And Kazu0 <= 10 Or Kazu0 >= 14 And Kazu0 <= 29 Or Kazu0 >= 34 And Kazu0 <= 38 Or Kazu0 >= 44 And Kazu0 <= 53 Then
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
                End If
                ' For these enemies the start point is shifted. Summing the constants gives x = Px
                ' + 15 + 4 * Rt1_10 and y = Py - 300, so Rt1_10 = 2 gives x = Px + 23.
                If Kazu0 >= 30 And Kazu0 <= 33 Then
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 4 * ch_Teki1_1_Rt1_10(Kazu0) + 20
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 30 - 280 + 20
                End If
            End If
            If m_Back_No = 3 Then
                If Kazu0 >= 0 And Kazu0 <= 19 Or Kazu0 >= 24 And Kazu0 <= 33 Or Kazu0 >= 34 And Kazu0 <= 43 Or Kazu0 >= 47 And Kazu0 <= 52 Or (Kazu0 = 54 Or Kazu0 = 55) Then
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
                End If
            End If
            If m_Back_No = 4 Then
                If Kazu0 >= 0 And Kazu0 <= 3 Or Kazu0 = 35 Or Kazu0 = 36 Or Kazu0 = 37 Or Kazu0 = 38 Or Kazu0 = 39 Or Kazu0 = 40 Or Kazu0 = 41 Or Kazu0 = 56 Then
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
                End If
            End If
            ' Every bullet index from 0 to 107 gets speed 16 on both axes, so each move call
            ' advances it 16 units along direction dr.
            If Kazu1 >= 0 And Kazu1 <= 107 Then
                ch_Teki1_1_V18_108_En_C_Val0_0_0_dx(Kazu0, Kazu1) = 16
                ch_Teki1_1_V18_108_En_C_Val0_0_0_dy(Kazu0, Kazu1) = 16
            End If
            ' Atan2 of the bullet point minus the player point gives the angle pointing away from
            ' the player, and adding π turns it toward the player. Adding 20 degrees times the
            ' index within the group spreads 18 bullets round a full circle, so Kazu1 = 2 heads 40
            ' degrees off the player. The lines below repeat this formula for each group of 18,
            ' changing only the group start.
            If Kazu1 >= 0 And Kazu1 <= 17 Then ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 0) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 18 And Kazu1 <= 35 Then ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 18) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 36 And Kazu1 <= 53 Then ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 36) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 54 And Kazu1 <= 71 Then ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 54) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 72 And Kazu1 <= 89 Then ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 72) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 90 And Kazu1 <= 107 Then ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 90) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            ' Resets the remaining per-bullet state before marking the slot active, so a reused
            ' slot carries nothing over from its previous flight.
            ch_Teki1_1_V18_108_En_C_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_C_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_C_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V18_108_En_C_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_C_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_C_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Only the enemy indexes listed for the current background count up; any other index leaves
    ''' all state unchanged.
    ''' </summary>
    Public Sub SetTeki1_1_V18_108_En_C_Val0_0_0(ByVal Kazu0 As Integer)
        If m_Back_No = 1 And (Kazu0 >= 0 And Kazu0 <= 3 Or Kazu0 >= 8 And Kazu0 <= 34 Or Kazu0 >= 48 And Kazu0 <= 53) Or m_Back_No = 2 And (Kazu0 >= 0 And Kazu0 <= 10 Or Kazu0 >= 14 And Kazu0 <= 38 Or Kazu0 >= 44 And Kazu0 <= 53) Or m_Back_No = 3 And (Kazu0 >= 0 And Kazu0 <= 19 Or Kazu0 >= 24 And Kazu0 <= 43 Or Kazu0 >= 47 And Kazu0 <= 52 Or (Kazu0 = 54 Or Kazu0 = 55)) Or m_Back_No = 4 And (Kazu0 >= 0 And Kazu0 <= 3 Or Kazu0 = 35 Or Kazu0 = 36 Or Kazu0 = 37 Or Kazu0 = 38 Or Kazu0 = 39 Or Kazu0 = 40 Or Kazu0 = 41 Or Kazu0 = 56) Then
            ' This is a per-enemy counter. Counts 10, 15, 30, 35, 50 and 55 each fire one group of
            ' 18 bullets into its own index range, which gives three pairs of rings five calls
            ' apart.
            ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) += 1
            If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 10 Then
                For i As Integer = 0 To 17
                    PutTeki1_1_V18_108_En_C_Val0_0_0(Kazu0, i)
                Next
            End If
            If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 15 Then
                For i As Integer = 18 To 35
                    PutTeki1_1_V18_108_En_C_Val0_0_0(Kazu0, i)
                Next
            End If
            If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 30 Then
                For i As Integer = 36 To 53
                    PutTeki1_1_V18_108_En_C_Val0_0_0(Kazu0, i)
                Next
            End If
            If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 35 Then
                For i As Integer = 54 To 71
                    PutTeki1_1_V18_108_En_C_Val0_0_0(Kazu0, i)
                Next
            End If
            If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 50 Then
                For i As Integer = 72 To 89
                    PutTeki1_1_V18_108_En_C_Val0_0_0(Kazu0, i)
                Next
            End If
            If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 55 Then
                For i As Integer = 90 To 107
                    PutTeki1_1_V18_108_En_C_Val0_0_0(Kazu0, i)
                Next
            End If
            ' Both branches wrap at 200, so every enemy's firing cycle repeats every 200 calls.
            ' The call that reaches 200 also resets the counter to 0.
            If Kazu0 = 54 Or Kazu0 = 55 Then
                If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) >= 200 Then ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 0
            Else
                If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) >= 200 Then ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If
    End Sub

    Public Sub MoveTeki1_1_V18_108_En_C_Val0_0_0()
        ' The bounds 64 and 107 require the bullet arrays to be at least 65 by 108.
        For i As Integer = 0 To 64
            For j As Integer = 0 To 107
                If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(i, j) = 1 Then
                    ' dr is in radians; x follows its cosine and y its sine.
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i, j) += ch_Teki1_1_V18_108_En_C_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(i, j))
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i, j) += ch_Teki1_1_V18_108_En_C_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(i, j))
                    ' Allows a margin of 60 beyond the field, with WG shifting both horizontal
                    ' edges. A retired bullet is parked right of the field with zero speed and
                    ' marked inactive, so PutTeki can reuse its slot.
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i, j) <= -60 + WG Or ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i, j) >= FieldWidth + 60 + WG Or ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i, j) >= FieldHeight + 60 Then
                        ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i, j) = FieldWidth + 2550
                        ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i, j) = (FieldHeight - 10) / 2
                        ch_Teki1_1_V18_108_En_C_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_V18_108_En_C_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_V18_108_En_C_Val0_0_0_active(i, j) = 0
                    End If
                    ' The bullet point (x + 5, y + 5) must fall inside the box from Px + 20 to Px
                    ' + 50 and from Py + 30 to Py + 70. A hit only sets ch_Jiki1_1_BonBon to 1,
                    ' and the bullet stays active.
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i, j) > 0 Then
                        ' The test runs while the player is active or while BonBon is still 0.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i, j) + 5 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i, j) + 5 <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i, j) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i, j) + 5 <= ch_Jiki1_1_Py + 70 Then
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
