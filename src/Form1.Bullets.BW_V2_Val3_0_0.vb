' Runs a curling bullet pattern fired in mirrored left/right pairs by a few enemy slots, chosen by
' the current background number m_Back_No: enemies 45 to 47 when it is 1, enemies 30 to 33 when it
' is 2. Each enemy owns 40 bullet slots in parallel two-dimensional arrays indexed (enemy, slot),
' where slots 0 to 19 form the left stream and 20 to 39 the mirrored right stream. Each frame,
' SetTeki advances an enemy's launch counter and spawns pairs through SetPtn4 and PutTeki;
' MoveTeki then steers, moves, retires and hit-tests active bullets, and DrawTeki paints them
' rotated to their heading. The active flag is the shared handshake: PutTeki only fills a slot
' whose flag is 0, and MoveTeki clears it once the bullet leaves the field.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'POSITION値操作用
    'ムーブ値操作用

    Sub PutTeki1_1_BW_V2_Val3_0_0(Kazu0 As Integer, Kazu1 As Integer)

        ' Only a free slot is filled, so a bullet still in flight is never restarted; the call
        ' does nothing until MoveTeki sets active back to 0.
        If Me.ch_Teki1_1_BW_V2_Val3_0_0_active(Kazu0, Kazu1) = 0 Then

            If Me.m_Back_No = 1 Then
                If Kazu0 >= 45 And Kazu0 <= 47 Then

                    '-----------------------------------------------------------------------------------------------------------

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left stream start: the constants fold to Px − 76, pushed further left by
                        ' the weighted Rt1_2 to Rt1_5 terms. The right stream below folds to Px +
                        ' 106 plus the same terms, so with equal terms the pair sits symmetric
                        ' about Px + 15.
                        Me.ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.8 * Me.ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * Me.ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * Me.ch_Teki1_1_Rt1_4(Kazu0) - 3.2 * Me.ch_Teki1_1_Rt1_5(Kazu0) - 31 - 20 + 100
                        ' The constants fold to Py − 145, and both streams use the same value, so
                        ' a pair starts level.
                        Me.ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 85

                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        Me.ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) - 55 + 70 + 0.8 * Me.ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * Me.ch_Teki1_1_Rt1_3(Kazu0) + 2.2 * Me.ch_Teki1_1_Rt1_4(Kazu0) + 3.2 * Me.ch_Teki1_1_Rt1_5(Kazu0) + 140 - 29 - 20

                        Me.ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 85

                    End If

                    '---------------------------------------------------------------------

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' Speed of 15 pixels per frame on each axis; MoveTeki multiplies these by
                        ' the cosine and sine of dr, so equal values keep the speed the same in
                        ' every direction.
                        Me.ch_Teki1_1_BW_V2_Val3_0_0_dx(Kazu0, Kazu1) = 15
                        Me.ch_Teki1_1_BW_V2_Val3_0_0_dy(Kazu0, Kazu1) = 15
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' Heading of 90 degrees, which is straight down because y grows downward.
                        ' MoveTeki overwrites it with 250 or 290 degrees on the bullet's first
                        ' move, so this value only affects a draw made before that move.
                        Me.ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If

                End If
            End If
            '---------------------------------------------------------------------
            '
            If Me.m_Back_No = 2 Then
                If Kazu0 >= 30 And Kazu0 <= 33 Then

                    '-----------------------------------------------------------------------------------------------------------

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Background 2 start: x is Px − 5 shifted by 4 × Rt1_10, and y folds to Py
                        ' − 320.
                        Me.ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) - 5 + 4 * Me.ch_Teki1_1_Rt1_10(Kazu0)
                        Me.ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 10 - 30 - (40 * 7)

                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' The right stream starts 40 pixels to the right of the left one, at the
                        ' same height.
                        Me.ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) - 5 + 4 * Me.ch_Teki1_1_Rt1_10(Kazu0) + 40
                        Me.ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 10 - 30 - (40 * 7)

                    End If

                    '---------------------------------------------------------------------

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        Me.ch_Teki1_1_BW_V2_Val3_0_0_dx(Kazu0, Kazu1) = 15
                        Me.ch_Teki1_1_BW_V2_Val3_0_0_dy(Kazu0, Kazu1) = 15
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        Me.ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If

                End If
            End If

            ' Resets the frame timer so MoveTeki restarts the steering schedule at frame 1; the
            ' other per-bullet counters are cleared alongside it.
            Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) = 0
            Me.ch_Teki1_1_BW_V2_Val3_0_0_acnt(Kazu0, Kazu1) = 0
            Me.ch_Teki1_1_BW_V2_Val3_0_0_stf(Kazu0, Kazu1) = 1
            Me.ch_Teki1_1_BW_V2_Val3_0_0_bonbon(Kazu0, Kazu1) = 0
            Me.ch_Teki1_1_BW_V2_Val3_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting active last makes the slot visible to MoveTeki and DrawTeki and blocks
            ' further PutTeki calls on it.
            Me.ch_Teki1_1_BW_V2_Val3_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub
    '
    Sub SetPtn1Teki1_1_BW_V2_Val3_0_0(Kazu0 As Integer, i As Integer)

        ' Launches slot i when the enemy's counter equals 5 × i, one bullet every five counts; for
        ' example, slot 3 launches at count 15.
        If Me.ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) = 5 * i Then
            Me.PutTeki1_1_BW_V2_Val3_0_0(Kazu0, i)

        End If

    End Sub
    '
    Sub SetPtn4Teki1_1_BW_V2_Val3_0_0(Kazu0 As Integer, i As Integer)

        ' Launches a mirrored pair every four counts: slot i on the left and slot 20 + i on the
        ' right when the counter equals 4 × i. For example, slots 5 and 25 launch at count 20.
        If Me.ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) = 4 * i Then
            Me.PutTeki1_1_BW_V2_Val3_0_0(Kazu0, i)
            Me.PutTeki1_1_BW_V2_Val3_0_0(Kazu0, 20 + i)

        End If

    End Sub
    '
    Sub SetTeki1_1_BW_V2_Val3_0_0(Kazu0 As Integer)

        ' The counter is advanced before the launch checks, so each call tests the previous value
        ' plus 1.
        Me.ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) += 1

        '--------------------------------------------------------------

        If Me.m_Back_No = 1 Then

            If Kazu0 >= 45 And Kazu0 <= 47 Then

                ':::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

                For i As Integer = 0 To 19
                    '.............................................................................................

                    Me.SetPtn4Teki1_1_BW_V2_Val3_0_0(Kazu0, i)

                Next i

                ' Count 76 is when pair 19 launches (4 × 19). Resetting to 0 right after means the
                ' next call tests count 1 and the sweep of pairs starts over.
                If Me.ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) >= 76 Then
                    Me.ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) = 0

                End If

                ':::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

            End If

        End If
        '------------------------------------------------------------------
        If Me.m_Back_No = 2 Then

            ' Uses the same four-count pair sweep and wrap at 76 as background 1, but for enemies
            ' 30 to 33.
            If Kazu0 >= 30 And Kazu0 <= 33 Then

                ':::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

                For i As Integer = 0 To 19
                    '.............................................................................................

                    Me.SetPtn4Teki1_1_BW_V2_Val3_0_0(Kazu0, i)

                Next i

                If Me.ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) >= 76 Then
                    Me.ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) = 0

                End If

                ':::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

            End If

        End If
        '------------------------------------------------------------------

    End Sub
    '
    Sub MoveTeki1_1_BW_V2_Val3_0_0()

        ' Scans all 65 enemy indexes and 40 slots. Only active bullets of the enemies matching the
        ' current background are steered, but every active bullet is moved, culled and hit-tested.
        For Kazu0 As Integer = 0 To 64
            For Kazu1 As Integer = 0 To 39

                If Me.ch_Teki1_1_BW_V2_Val3_0_0_active(Kazu0, Kazu1) = 1 Then

                    If Me.m_Back_No = 1 Then

                        If Kazu0 >= 45 And Kazu0 <= 47 Then

                            ' drt counts frames since launch. PutTeki sets it to 0, so the first
                            ' move sees 1.
                            Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) += 1

                            If Kazu1 >= 0 And Kazu1 <= 19 Then
                                ' Left stream turn schedule: frames 1 to 3 fix the heading at 250
                                ' degrees, moving up and left by about (−5.1, −14.1) pixels per
                                ' frame at speed 15. Frames 4 to 23 turn 8.5 degrees each, 170 in
                                ' total, ending at 80 degrees (heading down). Frames 24 to 300
                                ' turn a further 0.9 degrees each, 277 × 0.9 = 249.3 degrees.
                                If Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) >= 1 And Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) <= 3 Then Me.ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) = (250 * Math.PI) / 180
                                If Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) >= 4 And Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) <= 23 Then Me.ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) -= (8.5 * Math.PI) / 180
                                If Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) >= 24 And Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) <= (24 + 276) Then Me.ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) -= (0.9 * Math.PI) / 180
                                ' At 301 no turn applies, and the timer wraps to 0. The next frame
                                ' is 1 again, so the heading snaps back to 250 degrees and the
                                ' curl restarts if the bullet is still on the field.
                                If Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) >= 301 Then
                                    Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) = (0)

                                End If

                            End If
                            If Kazu1 >= 20 And Kazu1 <= 39 Then
                                ' The right stream mirrors the left in x. 290 degrees equals 180 −
                                ' 250 taken mod 360, and every turn goes the opposite way, so the
                                ' cosine flips sign while the sine stays the same. For example,
                                ' 290 + 170 = 460, which is 100 degrees, mirroring the left
                                ' stream's 80.
                                If Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) >= 1 And Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) <= 3 Then Me.ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) = (290 * Math.PI) / 180
                                If Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) >= 4 And Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) <= 23 Then Me.ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) += (8.5 * Math.PI) / 180
                                If Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) >= 24 And Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) <= (24 + 276) Then Me.ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) += (0.9 * Math.PI) / 180
                                If Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) >= 301 Then
                                    Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) = (0)

                                End If

                            End If

                        End If

                    End If
                    '-------------------------------
                    '
                    If Me.m_Back_No = 2 Then
                        If Kazu0 >= 30 And Kazu0 <= 33 Then

                            ' Background 2 uses the same frame timer and turn schedule as
                            ' background 1.
                            Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) += 1

                            If Kazu1 >= 0 And Kazu1 <= 19 Then
                                If Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) >= 1 And Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) <= 3 Then Me.ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) = (250 * Math.PI) / 180
                                If Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) >= 4 And Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) <= 23 Then Me.ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) -= (8.5 * Math.PI) / 180
                                If Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) >= 24 And Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) <= (24 + 276) Then Me.ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) -= (0.9 * Math.PI) / 180
                                If Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) >= 301 Then
                                    Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) = (0)

                                End If

                            End If
                            If Kazu1 >= 20 And Kazu1 <= 39 Then
                                If Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) >= 1 And Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) <= 3 Then Me.ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) = (290 * Math.PI) / 180
                                If Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) >= 4 And Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) <= 23 Then Me.ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) += (8.5 * Math.PI) / 180
                                If Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) >= 24 And Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) <= (24 + 276) Then Me.ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) += (0.9 * Math.PI) / 180
                                If Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) >= 301 Then
                                    Me.ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) = (0)

                                End If

                            End If

                        End If

                    End If

                    '---------------------------------------------------------------------

                    Me.ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) += Me.ch_Teki1_1_BW_V2_Val3_0_0_dx(Kazu0, Kazu1) * Math.Cos(Me.ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1))
                    ' Each frame is a polar step from the heading in radians. Because y grows
                    ' downward, a negative sine moves the bullet up the screen.
                    Me.ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) += Me.ch_Teki1_1_BW_V2_Val3_0_0_dy(Kazu0, Kazu1) * Math.Sin(Me.ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1))

                    '---------------------------------------------------------------------

                    If Me.ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) <= -330 + Me.WG Or Me.ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) >= Me.FieldWidth + Me.WG + 330 Or
                       Me.ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) <= -60 Or Me.ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) >= Me.FieldHeight + 60 Then

                        ' A removed bullet is parked at FieldWidth + 2550 with zero speed and freed
                        ' (active 0), so PutTeki can reuse the slot. The hit test below still runs
                        ' once on the parked position in this same pass.
                        Me.ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = Me.FieldWidth + 2550
                        Me.ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = (Me.FieldHeight - 10) / 2
                        Me.ch_Teki1_1_BW_V2_Val3_0_0_dx(Kazu0, Kazu1) = 0
                        Me.ch_Teki1_1_BW_V2_Val3_0_0_dy(Kazu0, Kazu1) = 0
                        Me.ch_Teki1_1_BW_V2_Val3_0_0_active(Kazu0, Kazu1) = 0

                    End If

                    '---------------------------------------------------------------------

                    If Me.ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) > 0 Then
                        ' Hit test against a 30 by 40 box on the player ship, spanning Px + 20 to
                        ' Px + 50 and Py + 30 to Py + 70. A bullet inside sets ch_Jiki1_1_BonBon
                        ' to 1, and the check runs when the ship is active or BonBon is still 0.
                        If Me.ch_Jiki1_1_Active = 1 Or Me.ch_Jiki1_1_BonBon = 0 Then
                            If Me.ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) >= Me.ch_Jiki1_1_Px + 20 And Me.ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) <= Me.ch_Jiki1_1_Px + 50 Then
                                If Me.ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) >= Me.ch_Jiki1_1_Py + 30 And Me.ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) <= Me.ch_Jiki1_1_Py + 70 Then
                                    Me.ch_Jiki1_1_BonBon = 1

                                End If

                            End If

                        End If

                    End If

                End If

            Next Kazu1

        Next Kazu0

    End Sub
    '
    Sub DrawTeki1_1_BW_V2_Val3_0_0(CanvasWork As Bitmap)

        If Me.m_Back_No = 1 Then

            ' Only the enemies of the current background are drawn, matching the ranges PutTeki
            ' fills.
            For Kazu0 As Integer = 45 To 47
                For Kazu1 As Integer = 0 To 39

                    If Me.ch_Teki1_1_BW_V2_Val3_0_0_active(Kazu0, Kazu1) = 1 Then

                        Dim g As System.Drawing.Drawing2D.Matrix

                        g = New System.Drawing.Drawing2D.Matrix()
                        ' The sprite is rotated about the bullet's centre by the heading minus 90
                        ' degrees, rounded to whole degrees. So a bullet moving straight down (dr
                        ' = 90 degrees) is drawn unrotated, and one at 250 degrees is turned by
                        ' 160.
                        g.RotateAt(CInt(-90 + Me.ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) * 180.0 / Math.PI),
                                   New Point(Me.ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1), Me.ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1)))
                        ' A Graphics is made for each bullet so each one gets its own transform;
                        ' it and the matrix are disposed after the single draw.
                        Dim CanvasWorkg As Graphics = Graphics.FromImage(CanvasWork)

                        CanvasWorkg.Transform = g

                        '----------------------------------------------------------------------------------------------
                        '
                        '　（POINT MOVE)
                        '
                        '----------------------------------------------------------------------------------------------
                        If Kazu0 >= (45) And Kazu0 <= (47) Then
                            ' Copies the 16 by 48 top-left region of the sprite image, placed so
                            ' its centre sits on (x, y), which is also the rotation centre. For
                            ' example, a bullet at (200, 300) is drawn from (192, 276).
                            CanvasWorkg.DrawImage(Me.PicSt1_Sfs7_8_Val00.Image, New Rectangle(New Point(CInt(Me.ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) - 16 / 2), CInt(Me.ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) - 48 / 2)), New Size((16), (48))), New Rectangle(New Point((0), (0)), New Size((16), (48))), GraphicsUnit.Pixel)
                        End If
                        CanvasWorkg.Dispose()
                        g.Dispose()

                    End If

                Next Kazu1

            Next Kazu0

        End If

        If Me.m_Back_No = 2 Then

            ' Background 2 draws enemies 30 to 33 with a 16 by 34 sprite, otherwise using the same
            ' rotation and centring as background 1.
            For Kazu0 As Integer = 30 To 33
                For Kazu1 As Integer = 0 To 39

                    If Me.ch_Teki1_1_BW_V2_Val3_0_0_active(Kazu0, Kazu1) = 1 Then

                        Dim g As System.Drawing.Drawing2D.Matrix

                        g = New System.Drawing.Drawing2D.Matrix()
                        g.RotateAt(CInt(-90 + Me.ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) * 180.0 / Math.PI),
                                   New Point(Me.ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1), Me.ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1)))
                        Dim CanvasWorkg As Graphics = Graphics.FromImage(CanvasWork)

                        CanvasWorkg.Transform = g

                        '----------------------------------------------------------------------------------------------
                        '
                        '　（POINT MOVE)
                        '
                        '----------------------------------------------------------------------------------------------
                        If Kazu0 >= (30) And Kazu0 <= (33) Then
                            ' Centred the same way, so a bullet at (200, 300) is drawn from (192,
                            ' 283).
                            CanvasWorkg.DrawImage(Me.PicSt2_Sfs1_10_Val01.Image, New Rectangle(New Point(CInt(Me.ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) - 16 / 2), CInt(Me.ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) - 34 / 2)), New Size((16), (34))), New Rectangle(New Point((0), (0)), New Size((16), (34))), GraphicsUnit.Pixel)
                        End If
                        CanvasWorkg.Dispose()
                        g.Dispose()

                    End If

                Next Kazu1

            Next Kazu0

        End If

    End Sub

End Class
