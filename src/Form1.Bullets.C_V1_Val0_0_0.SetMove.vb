' Moves one family of enemy craft, kept in per-slot arrays indexed by kind (Kazu0 or ii) and slot
' (jj, 0 to 19), for the stage chosen by m_Back_No. SetTeki1_1_C_V1_Val0_0_0 raises a per-kind
' tick counter and, when the kind is on the current stage's list, passes each of that kind's 20
' slots to SetPtn5Teki1_1_C_V1_Val0_0_0. MoveTeki1_1_C_V1_Val0_0_0 handles only slots whose active
' flag is 1. For some kinds it first bends the heading dr with a per-slot step timer drt. It then
' advances x and y along dr, retires craft that leave the area, and sets ch_Jiki1_1_BonBon when a
' craft falls inside the Jiki1_1 hit box.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '----------------------------------------------------------------------------
    ' キャラクター Define 自機1 =======================================================

    'キャラクター Define 敵1 ========================================================
    ''' <summary>
    ''' Kazu0 indexes ch_Teki1_1_C_V1_Val0_0_0_cnt and reaches 56 in the stage lists, so that array
    ''' needs at least 57 entries.
    ''' </summary>
    Public Sub SetTeki1_1_C_V1_Val0_0_0(ByVal Kazu0 As Integer)
        ' The counter rises on every call. It is wrapped back to 0 only inside a stage branch that
        ' accepts this kind, so it keeps counting up for a kind that is not on the current stage's
        ' list, or when m_Back_No is not 1 to 4.
        ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            ' Stage 1 accepts kinds 8 to 37 plus 56. The other branches have the same shape and
            ' differ only in their lists: stage 2 takes 0 to 53 and 56, stage 3 takes 10 to 33 and
            ' 53 to 56, and stage 4 takes 0 to 41 and 56.
            If (Kazu0 >= 8 And Kazu0 <= 37) Or (Kazu0 = 56) Then '8:ダッシュちび/マーク11型/12型 37：マーク13型
                ' All 20 slots of the kind are handled after the counter has been raised for this
                ' call.
                For ii = 0 To 19
                    SetPtn5Teki1_1_C_V1_Val0_0_0(Kazu0, ii)
                Next
                ' The reset follows the slot loop, so the counter holds 1 to 95 while the loop
                ' runs. If a call starts at 94, the loop runs at 95 and the call leaves 0, so the
                ' next call runs at 1.
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        ' The stages use separate If blocks, but m_Back_No can match only one of them, so at most
        ' one branch runs per call.
        If m_Back_No = 2 Then
            If (Kazu0 >= 0 And Kazu0 <= 53) Or (Kazu0 = 56) Then
                For ii = 0 To 19
                    SetPtn5Teki1_1_C_V1_Val0_0_0(Kazu0, ii)
                Next
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 3 Then
            If (Kazu0 >= 10 And Kazu0 <= 33) Or (Kazu0 >= 53 And Kazu0 <= 56) Then
                For ii = 0 To 19
                    SetPtn5Teki1_1_C_V1_Val0_0_0(Kazu0, ii)
                Next
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 4 Then
            If (Kazu0 >= 0 And Kazu0 <= 41) Or (Kazu0 = 56) Then
                For ii = 0 To 19
                    SetPtn5Teki1_1_C_V1_Val0_0_0(Kazu0, ii)
                Next
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each call advances every active slot by one step. For each slot it updates the steering
    ''' timer and heading if that kind is steered, then moves, then checks the exit limits, then
    ''' tests for a hit, in that order.
    ''' </summary>
    Public Sub MoveTeki1_1_C_V1_Val0_0_0()
        ' ii covers kinds 0 to 64 and jj covers slots 0 to 19, so every array read here needs at
        ' least 65 by 20 entries.
        For ii = 0 To 64
            For jj = 0 To 19
                If ch_Teki1_1_C_V1_Val0_0_0_active(ii, jj) = 1 Then
                    If m_Back_No = 1 Then
                        If ii >= 19 And ii <= 21 Then '19：マーク15型 20：マーク16型 21：マーク17,17-2型
                            ' drt is raised before the range tests, so a timer at 0 becomes 1 and
                            ' first enters the 90° hold.
                            ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) += 1
                            If jj >= 0 And jj <= 19 Then
                                '-------------------------------------------------------------------------------
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) <= 3 Then
                                    ' Steps 1 to 3 hold the heading at 90° (π/2 radians). There
                                    ' cos is about 0 and sin is 1, so the craft moves only along
                                    ' y, by dy.
                                    ch_Teki1_1_C_V1_Val0_0_0_dr(ii, jj) = 90 * Math.PI / 180
                                End If
                                ' The four 7-step ranges swing the heading out and back: 7 × 1.6°
                                ' brings it to 101.2° at step 10, back to 90° at 17, to 78.8° at
                                ' 24 and to 90° again at 31.
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) <= 10 Then
                                    ch_Teki1_1_C_V1_Val0_0_0_dr(ii, jj) += 1.6 * Math.PI / 180
                                End If
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 11 And ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) <= 17 Then
                                    ch_Teki1_1_C_V1_Val0_0_0_dr(ii, jj) -= 1.6 * Math.PI / 180
                                End If
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 18 And ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) <= 24 Then
                                    ch_Teki1_1_C_V1_Val0_0_0_dr(ii, jj) -= 1.6 * Math.PI / 180
                                End If
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 25 And ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) <= 31 Then
                                    ch_Teki1_1_C_V1_Val0_0_0_dr(ii, jj) += 1.6 * Math.PI / 180
                                End If
                                ' Step 32 changes nothing and sets the timer to 3. The next call
                                ' then lands on 4 and starts a new swing without passing through
                                ' the 90° hold, so one full cycle takes 29 steps.
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 32 Then
                                    ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) = 3
                                End If
                                '-------------------------------------------------------------------------------
                            End If
                        End If
                    End If
                    If m_Back_No = 4 Then
                        ' Stage 4 steers four groups as two mirrored pairs: kinds 8 to 14 (even)
                        ' turn up by 0.6°, 9 to 15 (odd) turn down by 0.6°, 16 to 22 (even) turn
                        ' up by 0.9° and 17 to 23 (odd) turn down by 0.9°.
                        If ii = 8 Or ii = 10 Or ii = 12 Or ii = 14 Then
                            ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) += 1
                            If jj >= 0 And jj <= 19 Then
                                '-------------------------------------------------------------------------------
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) <= 3 Then
                                    ch_Teki1_1_C_V1_Val0_0_0_dr(ii, jj) = 90 * Math.PI / 180
                                End If
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) <= 10 Then
                                    ' Steps 4 to 10 and 11 to 360 add the same amount, so after
                                    ' the hold the heading turns steadily. By step 360 it has
                                    ' gained 357 × 0.6° = 214.2°, which puts it at 304.2°.
                                    ch_Teki1_1_C_V1_Val0_0_0_dr(ii, jj) += 0.6 * Math.PI / 180
                                End If
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 11 And ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) <= 360 Then
                                    ch_Teki1_1_C_V1_Val0_0_0_dr(ii, jj) += 0.6 * Math.PI / 180
                                End If
                                ' At 361 the timer goes back to 3 while dr is left as it is, so
                                ' the turn continues from its current angle instead of returning
                                ' to 90°. dr keeps growing without bound, and Cos and Sin take any
                                ' angle.
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 361 Then
                                    ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) = 3
                                End If
                                '-------------------------------------------------------------------------------
                            End If
                        End If
                        If ii = 9 Or ii = 11 Or ii = 13 Or ii = 15 Then
                            ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) += 1
                            If jj >= 0 And jj <= 19 Then
                                '-------------------------------------------------------------------------------
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) <= 3 Then
                                    ch_Teki1_1_C_V1_Val0_0_0_dr(ii, jj) = 90 * Math.PI / 180
                                End If
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) <= 10 Then
                                    ' This mirrors the group above: the heading falls by 0.6° per
                                    ' step and reaches 90 − 214.2 = −124.2° at step 360.
                                    ch_Teki1_1_C_V1_Val0_0_0_dr(ii, jj) -= 0.6 * Math.PI / 180
                                End If
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 11 And ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) <= 360 Then
                                    ch_Teki1_1_C_V1_Val0_0_0_dr(ii, jj) -= 0.6 * Math.PI / 180
                                End If
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 361 Then
                                    ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) = 3
                                End If
                                '-------------------------------------------------------------------------------
                            End If
                        End If
                        If ii = 16 Or ii = 18 Or ii = 20 Or ii = 22 Then
                            ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) += 1
                            If jj >= 0 And jj <= 19 Then
                                '-------------------------------------------------------------------------------
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) <= 3 Then
                                    ch_Teki1_1_C_V1_Val0_0_0_dr(ii, jj) = 90 * Math.PI / 180
                                End If
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) <= 10 Then
                                    ' Same pattern with a 0.9° step, gaining 357 × 0.9° = 321.3°
                                    ' by step 360.
                                    ch_Teki1_1_C_V1_Val0_0_0_dr(ii, jj) += 0.9 * Math.PI / 180
                                End If
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 11 And ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) <= 360 Then
                                    ch_Teki1_1_C_V1_Val0_0_0_dr(ii, jj) += 0.9 * Math.PI / 180
                                End If
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 361 Then
                                    ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) = 3
                                End If
                                '-------------------------------------------------------------------------------
                            End If
                        End If
                        If ii = 17 Or ii = 19 Or ii = 21 Or ii = 23 Then
                            ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) += 1
                            If jj >= 0 And jj <= 19 Then
                                '-------------------------------------------------------------------------------
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) <= 3 Then
                                    ch_Teki1_1_C_V1_Val0_0_0_dr(ii, jj) = 90 * Math.PI / 180
                                End If
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) <= 10 Then
                                    ' Mirror of the 0.9° group, turning the other way.
                                    ch_Teki1_1_C_V1_Val0_0_0_dr(ii, jj) -= 0.9 * Math.PI / 180
                                End If
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 11 And ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) <= 360 Then
                                    ch_Teki1_1_C_V1_Val0_0_0_dr(ii, jj) -= 0.9 * Math.PI / 180
                                End If
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) >= 361 Then
                                    ch_Teki1_1_C_V1_Val0_0_0_drt(ii, jj) = 3
                                End If
                                '-------------------------------------------------------------------------------
                            End If
                        End If
                    End If
                    ' dx and dy scale the two axes separately along the heading. For example, at
                    ' 101.2° with dx = dy = 4, x moves by about −0.78 and y by about +3.92.
                    ch_Teki1_1_C_V1_Val0_0_0_x(ii, jj) += ch_Teki1_1_C_V1_Val0_0_0_dx(ii, jj) * Math.Cos(ch_Teki1_1_C_V1_Val0_0_0_dr(ii, jj))
                    ch_Teki1_1_C_V1_Val0_0_0_y(ii, jj) += ch_Teki1_1_C_V1_Val0_0_0_dy(ii, jj) * Math.Sin(ch_Teki1_1_C_V1_Val0_0_0_dr(ii, jj))
                    ' Leaving the area by more than the margin (130 horizontally, shifted by WG;
                    ' 60 vertically) retires the craft. It is parked far right of FieldWidth with zero
                    ' speed and active 0, so this loop stops moving it until it is set up again.
                    If ch_Teki1_1_C_V1_Val0_0_0_x(ii, jj) <= -130 + WG Or ch_Teki1_1_C_V1_Val0_0_0_x(ii, jj) >= FieldWidth + WG + 130 Or ch_Teki1_1_C_V1_Val0_0_0_y(ii, jj) <= -60 Or ch_Teki1_1_C_V1_Val0_0_0_y(ii, jj) >= FieldHeight + 60 Then
                        ' The parked x lies past the right exit limit FieldWidth + WG + 130
                        ' whenever WG is below 2420.
                        ch_Teki1_1_C_V1_Val0_0_0_x(ii, jj) = FieldWidth + 2550
                        ' The right side is divided as a Double, so with FieldHeight = 480 the parked Y
                        ' is 235.
                        ch_Teki1_1_C_V1_Val0_0_0_y(ii, jj) = (FieldHeight - 10) / 2
                        ch_Teki1_1_C_V1_Val0_0_0_dx(ii, jj) = 0
                        ch_Teki1_1_C_V1_Val0_0_0_dy(ii, jj) = 0
                        ch_Teki1_1_C_V1_Val0_0_0_active(ii, jj) = 0 '非表示
                    End If

                    'あたり判定 BOON Jiki1_1 自機1   0:非表示
                    If ch_Teki1_1_C_V1_Val0_0_0_x(ii, jj) > 0 Then
                        ' Either condition alone is enough for the test to run: Jiki1_1 active, or
                        ' BonBon still 0.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box runs from Px+20 to Px+50 in x and from Py+30 to Py+70 in
                            ' y, inclusive. With Px = 100 and Py = 200, a craft at (130, 250) is a
                            ' hit.
                            If ch_Teki1_1_C_V1_Val0_0_0_x(ii, jj) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V1_Val0_0_0_x(ii, jj) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_V1_Val0_0_0_y(ii, jj) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V1_Val0_0_0_y(ii, jj) <= ch_Jiki1_1_Py + 70 Then
                                    '画面を揺らす
                                    ch_Jiki1_1_BonBon = 1 'Bon Bonフレーム 0/1/2
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub
End Class
