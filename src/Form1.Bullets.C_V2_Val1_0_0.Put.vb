' Places one shot of the C_V2_Val1_0_0 pattern into a slot of two-dimensional arrays indexed by an
' owner number Kazu0 and a slot number Kazu1 from 0 to 39. SetPtn1Teki1_1_C_V2_Val1_0_0 decides
' when a slot is filled, by comparing the owner's counter with 5 * i. PutTeki1_1_C_V2_Val1_0_0
' then fills it. It picks a start point from m_Back_No and Kazu0, offset from ch_Teki1_1_Px/Py and
' the owner's Rt1_* values, sets a fixed speed and angle, clears the per-slot counters and marks
' the slot active. Slots 0–19 and 20–39 form two groups that start at the same y and at mirrored x
' positions. The active array is the shared state that keeps a live slot from being filled a
' second time.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The x/y/dx/dy/dr values are written only when m_Back_No is 1–4, Kazu0 lies in a range listed
    ''' for that value, and Kazu1 is 0–39. The counter reset and the activation at the end run for
    ''' every call that passes the active check. Within one m_Back_No the Kazu0 ranges do not
    ''' overlap, so at most one block writes a slot. In every block, left x = a - s and right x = b
    ''' + s. Here s grows with positive Rt1_* values. The pair sits about Px + 15, except for Kazu0
    ''' 32–37 under m_Back_No 1.
    ''' </summary>
    Public Sub PutTeki1_1_C_V2_Val1_0_0(Kazu0 As Integer, Kazu1 As Integer)
        ' A slot already at 1 is left as it is, so calling again for a live slot does not move it
        ' back to its start.
        If ch_Teki1_1_C_V2_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
            ' The m_Back_No tests are separate Ifs, not ElseIf, but a single value can match only
            ' one of them, so only one set of blocks runs.
            If m_Back_No = 1 Then
                If Kazu0 >= 22 And Kazu0 <= 27 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left group. Here x = Px - 5 - s, and the right group gets Px + 35 + s,
                        ' with s = 0.8*Rt1_2 + 2.7*Rt1_3. Worked: Px = 100, Rt1_2 = 10, Rt1_3 = 0
                        ' gives 87 here and 143 for Kazu1 = 25, which is 28 either side of 115.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 20
                        ' The y value is the same for both groups in every block. Here it is Py +
                        ' 83, so Py = 50 gives 133.
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 80
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 20
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 80
                    End If
                    ' Speed and angle do not depend on the group. Every block gives dx = dy = 9
                    ' and dr = π/2, so the slots of one owner differ only in start x and in the
                    ' count at which they are spawned.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 '角度90°
                    End If
                End If
                ' And binds tighter than Or, so this reads (32–34) Or (35–37), and all of Kazu0 32
                ' through 37 share these formulas.
                If Kazu0 >= 32 And Kazu0 <= 34 Or Kazu0 >= 35 And Kazu0 <= 37 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The constants here are not balanced like the other blocks. Left is Px -
                        ' 36 - s and right is Px + 68 + s, so the mirror centre is Px + 16 and the
                        ' groups are 104 + 2s apart.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 11
                        ' The constants sum to 160, so y = Py + 160.
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 61 + 96
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 15 + 38
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 61 + 96
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 '角度90°
                    End If
                End If
                ' Three ranges join into Kazu0 38 through 47. Here Rt1_3 moves y instead of x: y =
                ' Py + 123 + 4*Rt1_3. The x spread uses only 0.2*Rt1_2, around Px - 15 and Px +
                ' 45.
                If Kazu0 >= 38 And Kazu0 <= 41 Or Kazu0 >= 42 And Kazu0 <= 44 Or Kazu0 >= 45 And Kazu0 <= 47 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.2 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 11 + 57 - 40 + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 20 + 80
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.2 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 11 + 57 - 40 + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 20 + 80
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 '角度90°
                    End If
                End If
                If Kazu0 = 56 Then '中ボス
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left x is Px - 10 - 0.5*Rt1_2 and right is Px + 40 + 0.5*Rt1_2. The y
                        ' value is Py + 64 + 2*Rt1_3.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 27 + 66 - 20 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 50
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 27 + 66 - 20 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 50
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 '角度90°
                    End If
                End If
            End If
            ' Kazu0 56 has a block under every m_Back_No, each with its own offsets. So the same
            ' owner index starts the pattern at a different point depending on m_Back_No.
            If m_Back_No = 2 Then
                If Kazu0 >= 11 And Kazu0 <= 13 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left x is Px - 15 - (1.2*Rt1_2 + 3*Rt1_3) and right is Px + 45 plus the
                        ' same terms. The y value is Py + 108.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3 * ch_Teki1_1_Rt1_3(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 12 + 35 + 100
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 12 + 35 + 100
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 '角度90°
                    End If
                End If
                If Kazu0 >= 30 And Kazu0 <= 33 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 20
                        ' Only Rt1_2 widens x here, while Rt1_3 lowers y. Worked: Py = 50, Rt1_3 =
                        ' 5 gives 50 - 10 + 31 - 20 + 10 + 40 = 101.
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 31 - 20 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 20
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 31 - 20 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 '角度90°
                    End If
                End If
                ' Reads (34–38) Or (44–53). This is the only block with no Rt1_* term, so the
                ' groups start at fixed points Px - 15 and Px + 45, which are 60 apart, at Py +
                ' 42. Together with the next block it covers Kazu0 34 through 53.
                If Kazu0 >= 34 And Kazu0 <= 38 Or Kazu0 >= 44 And Kazu0 <= 53 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 27
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 27
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 '角度90°
                    End If
                End If
                If Kazu0 >= 39 And Kazu0 <= 43 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The spread is 0.8*Rt1_2 + 3.9*Rt1_3 either side of Px + 15. The y value
                        ' is Py + 48.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.9 * ch_Teki1_1_Rt1_3(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 25 - 42 + 120
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.9 * ch_Teki1_1_Rt1_3(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 25 - 42 + 120
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 '角度90°
                    End If
                End If
                If Kazu0 = 56 Then '中ボス
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' This is the only block that also reads Rt1_4. The spread is s =
                        ' 0.9*Rt1_2 + 2.7*Rt1_3 + 5.6*Rt1_4, giving Px - 16 - s and Px + 46 + s.
                        ' The y value is Py + 102.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 16 - 31 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 5.6 * ch_Teki1_1_Rt1_4(Kazu0) + 31
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 + 30 - 47 + 160
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 16 + 31 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 5.6 * ch_Teki1_1_Rt1_4(Kazu0) + 31
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 + 30 - 47 + 160
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 '角度90°
                    End If
                End If
            End If
            ' For m_Back_No 3 only Kazu0 44–46, 53 and 56 get positions.
            If m_Back_No = 3 Then
                If Kazu0 >= 44 And Kazu0 <= 46 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left x is Px - 30 - 0.9*Rt1_2 and right is Px + 60 + 0.9*Rt1_2. The y
                        ' value is Py + 86 + 3*Rt1_3.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 45
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 26 + 5 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 90
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 45
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 26 + 5 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 90
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 '角度90°
                    End If
                End If
                If Kazu0 = 53 Then '中ボス
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left x is Px - 10 - 0.8*Rt1_2 and right is Px + 40 + 0.8*Rt1_2. The y
                        ' value is a fixed Py + 23.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 22 + 50
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 22 + 50
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 '角度90°
                    End If
                End If
                If Kazu0 = 56 Then '中ボス
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The same x layout as Kazu0 53 but with a 0.7 factor. The y value is Py +
                        ' 16.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 + 50
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 24 + 50
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 '角度90°
                    End If
                End If
            End If
            ' m_Back_No 4 has the most entries, with separate blocks for Kazu0 35, 36 and 37.
            If m_Back_No = 4 Then
                If Kazu0 >= 24 And Kazu0 <= 28 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Widest Rt1_2 factor in the file. Left x is Px - 35 - 1.6*Rt1_2 and right
                        ' is Px + 65 + 1.6*Rt1_2. The y value is Py + 49.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 50
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 36 + 100
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 1.6 * ch_Teki1_1_Rt1_2(Kazu0) + 50
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 36 + 100
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 '角度90°
                    End If
                End If
                If Kazu0 >= 29 And Kazu0 <= 34 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left x is Px - 15 - 0.9*Rt1_2 and right is Px + 45 + 0.9*Rt1_2. The y
                        ' value is Py + 21.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 + 60
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 + 60
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 '角度90°
                    End If
                End If
                If Kazu0 = 35 Then '中ボス
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left x is Px - 15 - 1.1*Rt1_2 and right is Px + 45 + 1.1*Rt1_2. The y
                        ' value is Py + 74.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 24 + 60
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 24 + 60
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 '角度90°
                    End If
                End If
                If Kazu0 = 36 Then '中ボス
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The same layout as Kazu0 35 but with a 1.7 factor. The y value is Py +
                        ' 17.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 1.7 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 + 60
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 1.7 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 + 60
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 '角度90°
                    End If
                End If
                If Kazu0 = 37 Then '中ボス
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left x is Px - 25 - s and right is Px + 55 + s, with s = 0.9*Rt1_2 +
                        ' 2.4*Rt1_3. The y value is Py + 58.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 2.4 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 + 17 + 80
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 2.4 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 34 + 17 + 80
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 '角度90°
                    End If
                End If
                If Kazu0 = 56 Then '中ボス
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left x is Px - 20 - 1.2*Rt1_2 and right is Px + 50 + 1.2*Rt1_2. The y
                        ' value is Py + 16.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 35
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 34 + 70
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 35
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 34 + 70
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 '角度90°
                    End If
                End If
            End If

            ' These resets run for each slot that passes the active check, even when no block
            ' above matched. In that case x, y, dx, dy and dr keep whatever they held before.
            ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ' stf starts at 1, and bonbon and bonbon_cnt start at 0, on every spawn.
            ch_Teki1_1_C_V2_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V2_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Activation comes last, after all other fields are written. While it stays 1, later
            ' calls for this slot do nothing.
            ch_Teki1_1_C_V2_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Spawns slot i of owner Kazu0 when the owner's counter equals 5 * i, so slots are released 5
    ''' counts apart. For example, i = 0 spawns at 0, i = 19 at 95, i = 20 at 100 and i = 39 at 195.
    ''' If the counter passes through these values in order, the whole left group is out before the
    ''' right group starts.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_C_V2_Val1_0_0(Kazu0 As Integer, i As Integer)
        ' This is an exact equality test. A count that skips 5 * i never fills that slot. A count
        ' that stays at 5 * i calls Put again, which does nothing because the slot is already
        ' active.
        If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val1_0_0(Kazu0, i)
        End If
    End Sub

End Class
