' Fires, moves, draws and hit-tests one family of enemy bullets, and resets a second family to its
' idle state. All of this family's state lives in Form1 arrays indexed by enemy (Kazu0, 0 to 64)
' and bullet slot (Kazu1, 0 to 107), with an active flag per slot. Set advances a per-enemy
' counter and, at fixed counts, calls Put for a block of 18 slots. Put gives each free slot a
' spawn point near its enemy, a speed, and a heading that forms an aimed ring. Move advances every
' active slot, parks the ones that leave the field and marks a hit on the player. Draw renders the
' active slots of the current stage as rotated sprites.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills one slot only while it is inactive, so calling it on a live bullet does nothing. The
    ''' spawn point is the enemy's Px/Py plus offsets and weighted Rt1_2 to Rt1_6 terms, chosen by
    ''' stage (m_Back_No) and enemy index. For any other stage/enemy pair, x and y keep their parked
    ''' values. Position must be set before dr, because the aim below reads the new x and y.
    ''' </summary>
    Sub PutTeki1_1_V18_108_En_R_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
            If Me.m_Back_No = 1 Then
                If Kazu0 >= 38 And Kazu0 <= 41 Then
                    ' Worked example: with Px = 100 and Rt1_2 = 10, x = 100 - 15 + 30 + 9 + 60 =
                    ' 184.
                    Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.9 * Me.ch_Teki1_1_Rt1_2(Kazu0) + 60
                    Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 5 - 23 - 89 + 30 - 3 * Me.ch_Teki1_1_Rt1_3(Kazu0)
                End If
                ' And binds tighter than Or, so this reads as (42..44) or (45..47). Enemies 42 to
                ' 47 therefore share one spawn formula.
                If Kazu0 >= 42 And Kazu0 <= 44 Or Kazu0 >= 45 And Kazu0 <= 47 Then
                    Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) - 55 + 70 + 0.8 * Me.ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * Me.ch_Teki1_1_Rt1_3(Kazu0) + 2.2 * Me.ch_Teki1_1_Rt1_4(Kazu0) + 3.2 * Me.ch_Teki1_1_Rt1_5(Kazu0) + 140 - 29 - 20 + 100 - 40 + 70
                    ' The constants sum to -191, so y is always Py - 191 for these enemies,
                    ' whatever the Rt1 values are.
                    Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 131
                End If
                If Kazu0 = 56 Then
                    Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) - 43 + 58 + 0.6 * Me.ch_Teki1_1_Rt1_2(Kazu0) + 2.8 * Me.ch_Teki1_1_Rt1_3(Kazu0) + 2.8 * Me.ch_Teki1_1_Rt1_4(Kazu0) - 5.5 * Me.ch_Teki1_1_Rt1_5(Kazu0) + 5.1 * Me.ch_Teki1_1_Rt1_6(Kazu0) + 58 + 30
                    Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 5 - 14 - 45 + 23 + 14 + 44 - 102 + 17
                End If
            End If
            ' On stage 2, only enemies 39 to 43 and 56 get a spawn point. The 39 to 43 block
            ' spawns at Py - 269.
            If Me.m_Back_No = 2 Then
                If Kazu0 >= 39 And Kazu0 <= 43 Then
                    Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) - 34 + 49 + 0.8 * Me.ch_Teki1_1_Rt1_2(Kazu0) + 3.9 * Me.ch_Teki1_1_Rt1_3(Kazu0) + 3 * Me.ch_Teki1_1_Rt1_4(Kazu0) + 98
                    Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 5 - 25 - 42 - 197
                End If
                If Kazu0 = 56 Then
                    Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) - 55 + 70 + 0.6 * Me.ch_Teki1_1_Rt1_2(Kazu0) + 140
                    Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 5 - 36 - 140 + 40 - 4 * Me.ch_Teki1_1_Rt1_3(Kazu0) - 53
                End If
            End If
            ' On stage 4, only enemies 35 and 56 get a spawn point. The y for enemy 35 works out
            ' to Py - 224.
            If Me.m_Back_No = 4 Then
                If Kazu0 = 35 Then
                    Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) - 85 + 100 + 1.1 * Me.ch_Teki1_1_Rt1_2(Kazu0) + 2.1 * Me.ch_Teki1_1_Rt1_3(Kazu0) + 60 + 40
                    Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 10 + 24 - 42 - 37 - 75 - 84
                End If
                If Kazu0 = 56 Then
                    Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) = Me.ch_Teki1_1_Px(Kazu0) - 55 + 70 + 1.2 * Me.ch_Teki1_1_Rt1_2(Kazu0) + Me.ch_Teki1_1_Rt1_3(Kazu0) + 8.2 * Me.ch_Teki1_1_Rt1_4(Kazu0) + 6 * Me.ch_Teki1_1_Rt1_5(Kazu0) + 140
                    Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) = Me.ch_Teki1_1_Py(Kazu0) - 20 - 34 - 44 - 129 - 85 + 67 + 97
                End If
            End If
            ' Move multiplies dx by cos(dr) and dy by sin(dr). Equal values of 16 therefore give a
            ' 16-pixel step per Move call along dr. The range covers every slot Set passes.
            If Kazu1 >= 0 And Kazu1 <= 107 Then
                Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_dx(Kazu0, Kazu1) = 16
                Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_dy(Kazu0, Kazu1) = 16
            End If
            '--------------------<ch_Teki1_1_V18_108_En_R_Val1_0_0_dr>--------------------
            If Kazu1 >= 0 And Kazu1 <= 17 Then
                ' Atan2 of (bullet centre minus player centre) points from the player to the
                ' bullet, and adding PI turns it round. The base heading thus aims from the bullet
                ' centre (x+5, y+5) at (Jiki_Px+30, Jiki_Py+30). Each slot then adds 20° per
                ' index, so 18 slots cover 360° as a ring whose first bullet is aimed. With y
                ' pointing down, Kazu1 = 3 lies 60° clockwise on screen from the aim.
                Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) =
            20 * (Kazu1 - 0) * Math.PI / 180 + Math.PI + Math.Atan2(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) + 5 - (Me.ch_Jiki1_1_Py + 30), Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) + 5 - (Me.ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 18 And Kazu1 <= 35 Then
                ' Each block subtracts its own first index, so every block of 18 restarts at
                ' offset 0. For example, Kazu1 = 20 gives 20 × 2 = 40° past the aim.
                Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) =
            20 * (Kazu1 - 18) * Math.PI / 180 + Math.PI + Math.Atan2(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) + 5 - (Me.ch_Jiki1_1_Py + 30), Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) + 5 - (Me.ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 36 And Kazu1 <= 53 Then
                Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) =
            20 * (Kazu1 - 36) * Math.PI / 180 + Math.PI + Math.Atan2(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) + 5 - (Me.ch_Jiki1_1_Py + 30), Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) + 5 - (Me.ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 54 And Kazu1 <= 71 Then
                Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) =
            20 * (Kazu1 - 54) * Math.PI / 180 + Math.PI + Math.Atan2(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) + 5 - (Me.ch_Jiki1_1_Py + 30), Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) + 5 - (Me.ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 72 And Kazu1 <= 89 Then
                Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) =
            20 * (Kazu1 - 72) * Math.PI / 180 + Math.PI + Math.Atan2(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) + 5 - (Me.ch_Jiki1_1_Py + 30), Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) + 5 - (Me.ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 90 And Kazu1 <= 107 Then
                Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) =
            20 * (Kazu1 - 90) * Math.PI / 180 + Math.PI + Math.Atan2(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) + 5 - (Me.ch_Jiki1_1_Py + 30), Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) + 5 - (Me.ch_Jiki1_1_Px + 30))
            End If
            '--------------------<ch_Teki1_1_V18_108_En_R_Val1_0_0_dr>--------------------
            Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ' Clears per-slot fields left over from the slot's previous use. Setting active to 1
            ' makes Move and Draw process the slot from their next pass, and blocks Put from
            ' overwriting it until Move parks it.
            Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_stf(Kazu0, Kazu1) = 1
            Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Each call counts one step for enemy Kazu0 and fires blocks of 18 slots at counts 10, 15, 30,
    ''' 35, 50 and 55. That gives three pairs of rings, each pair five calls apart. Every ring is
    ''' aimed at the player's position at the moment it is fired.
    ''' </summary>
    Sub SetTeki1_1_V18_108_En_R_Val1_0_0(ByVal Kazu0 As Integer)
        ' And binds tighter than Or, so this is three (stage, enemy set) pairs, the same ones Put
        ' positions and Draw renders. Counters of all other enemies stay frozen.
        If Me.m_Back_No = 1 And (Kazu0 >= 38 And Kazu0 <= 47 Or Kazu0 = 56) Or Me.m_Back_No = 2 And (Kazu0 >= 39 And Kazu0 <= 43 Or Kazu0 = 56) Or Me.m_Back_No = 4 And (Kazu0 = 35 Or Kazu0 = 56) Then
            Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) += 1
            If Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 10 Then
                ' Each block passes a disjoint range of 18 slots, which is exactly one full ring
                ' in Put's heading formula. If a slot from the previous cycle is still flying, Put
                ' skips it and that ring spawns with a gap.
                For i As Integer = 0 To 17
                    PutTeki1_1_V18_108_En_R_Val1_0_0(Kazu0, i)
                Next i
            End If
            If Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 15 Then
                For i As Integer = 18 To 35
                    PutTeki1_1_V18_108_En_R_Val1_0_0(Kazu0, i)
                Next i
            End If
            If Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 30 Then
                For i As Integer = 36 To 53
                    PutTeki1_1_V18_108_En_R_Val1_0_0(Kazu0, i)
                Next i
            End If
            If Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 35 Then
                For i As Integer = 54 To 71
                    PutTeki1_1_V18_108_En_R_Val1_0_0(Kazu0, i)
                Next i
            End If
            If Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 50 Then
                For i As Integer = 72 To 89
                    PutTeki1_1_V18_108_En_R_Val1_0_0(Kazu0, i)
                Next i
            End If
            If Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 55 Then
                For i As Integer = 90 To 107
                    PutTeki1_1_V18_108_En_R_Val1_0_0(Kazu0, i)
                Next i
            End If
            ' Either way, the counter resets once it reaches 200. Since it is incremented before
            ' this check, it runs 1 to 199, then 200 becomes 0 and the next call makes it 1. One
            ' firing cycle is therefore 200 calls.
            If Kazu0 = 54 Or Kazu0 = 55 Then
                If Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) >= 200 Then
                    Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 0
                End If
            Else
                If Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) >= 200 Then
                    Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Walks all 65 × 108 slots, whatever the stage, and handles only active ones. Each active slot
    ''' takes one step, is parked if it has left the field, and is then tested against the player.
    ''' </summary>
    Sub MoveTeki1_1_V18_108_En_R_Val1_0_0()
        For Kazu0 As Integer = 0 To 64
            For Kazu1 As Integer = 0 To 107
                If Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                    ' Worked example: with dr = PI/2, cos is 0 and sin is 1, so the bullet moves
                    ' 16 pixels down, since y grows downward on screen.
                    Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) += Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_dx(Kazu0, Kazu1) * Math.Cos(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1))
                    Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) += Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_dy(Kazu0, Kazu1) * Math.Sin(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1))
                    ' A bullet more than 60 pixels beyond 0..FieldWidth across (shifted by WG) or
                    ' 0..FieldHeight down is parked at x = FieldWidth+2550, vertically centred, with zero
                    ' speed. Its slot is then freed for Put. These parked values are the same ones
                    ' Init uses.
                    If Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) <= -60 + Me.WG Or Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) >= Me.FieldWidth + 60 + Me.WG Or Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) <= -60 Or Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) >= Me.FieldHeight + 60 Then
                        Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) = Me.FieldWidth + 2550
                        Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) = (Me.FieldHeight - 10) / 2
                        Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_dx(Kazu0, Kazu1) = 0
                        Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_dy(Kazu0, Kazu1) = 0
                        ' The hit test below still runs on this pass, using the parked
                        ' coordinates.
                        Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_active(Kazu0, Kazu1) = 0
                    End If
                    ' The hit test uses the bullet centre (x+5, y+5) against the box Px+20..Px+50
                    ' by Py+30..Py+70. That box is 30 wide and 40 tall, with edges included.
                    If Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) > 0 Then
                        ' The test is skipped only when Active is not 1 and BonBon is already
                        ' nonzero. A hit just sets BonBon to 1; the bullet stays active and keeps
                        ' moving. Worked example: with Px = 100 and Py = 200, a bullet at (130,
                        ' 240) has centre (135, 245), which lies inside 120..150 and 230..270, so
                        ' it counts as a hit.
                        If Me.ch_Jiki1_1_Active = 1 Or Me.ch_Jiki1_1_BonBon = 0 Then
                            If Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) + 5 >= Me.ch_Jiki1_1_Px + 20 And Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) + 5 <= Me.ch_Jiki1_1_Px + 50 Then
                                If Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) + 5 >= Me.ch_Jiki1_1_Py + 30 And Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) + 5 <= Me.ch_Jiki1_1_Py + 70 Then
                                    Me.ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next Kazu1
        Next Kazu0
    End Sub
    ''' <summary>
    ''' For the current stage, draws each active slot of the enemies that stage fires from. Each
    ''' bullet gets its own Graphics on CanvasWork, rotated about the bullet's (x, y). The
    ''' destination rectangle is offset by half its size so the sprite is centred on (x, y). The
    ''' source rectangle has the same size from the image origin, so nothing is scaled. Stages other
    ''' than 1, 2 and 4 draw nothing.
    ''' </summary>
    Sub DrawTeki1_1_V18_108_En_R_Val1_0_0(ByVal CanvasWork As Bitmap)

        If Me.m_Back_No = 1 Then
            For Kazu0 As Integer = 38 To 47
                For Kazu1 As Integer = 0 To 107
                    If Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                        Dim transMatrix = New Drawing2D.Matrix()
                        ' The angle is -90 plus dr in degrees, and CInt rounds it to whole
                        ' degrees; the pivot is also rounded to whole pixels. With dr = 0 (moving
                        ' right), the rotation is -90°, so the sprite's long vertical axis lies
                        ' along the motion. With dr = PI/2 (moving down), the rotation is 0° and
                        ' the sprite is drawn as stored.
                        transMatrix.RotateAt(CInt(-90 + Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1)), CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1))))
                        Dim gb As Graphics = Graphics.FromImage(CanvasWork)
                        gb.Transform = transMatrix
                        ' On stage 1, the image and its size depend on the enemy range: 22×38 for
                        ' 38 to 41, 16×40 for 42 to 44, and a second image at 14×38 for 45 to 47.
                        If Kazu0 >= 38 And Kazu0 <= 41 Then

                            gb.DrawImage(Me.PicSt1_Sfs5_11_Val00.Image, New Rectangle(New Point(CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) - 11), CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) - 19)), New Size(22, 38)), New Rectangle(New Point(0, 0), New Size(22, 38)), GraphicsUnit.Pixel)

                        End If
                        If Kazu0 >= 42 And Kazu0 <= 44 Then
                            gb.DrawImage(Me.PicSt1_Sfs5_11_Val00.Image, New Rectangle(New Point(CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) - 8), CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) - 20)), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                        End If
                        If Kazu0 >= 45 And Kazu0 <= 47 Then
                            gb.DrawImage(Me.PicSt1_Sfs7_15_Val00.Image, New Rectangle(New Point(CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) - 7), CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) - 19)), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
                        End If
                        ' A Graphics and a Matrix are created per bullet, so both are disposed
                        ' before the next slot.
                        gb.Dispose()
                        transMatrix.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
            ' Enemy 56 is drawn in its own loop over a single index, with its own image and size.
            ' The same pattern repeats on stages 2 and 4.
            For Kazu0 As Integer = 56 To 56
                For Kazu1 As Integer = 0 To 107
                    If Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                        Dim transMatrix = New Drawing2D.Matrix()
                        transMatrix.RotateAt(CInt(-90 + Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1)), CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1))))
                        Dim gb As Graphics = Graphics.FromImage(CanvasWork)
                        gb.Transform = transMatrix
                        gb.DrawImage(Me.PicSt1_Fbs0_10_Val00.Image, New Rectangle(New Point(CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) - 7), CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) - 20)), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                        gb.Dispose()
                        transMatrix.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
        End If
        ' On stage 2, enemies 39 to 43 share one 14×36 sprite and enemy 56 uses a 16×40 sprite.
        If Me.m_Back_No = 2 Then
            For Kazu0 As Integer = 39 To 43
                For Kazu1 As Integer = 0 To 107
                    If Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                        Dim transMatrix = New Drawing2D.Matrix()
                        transMatrix.RotateAt(CInt(-90 + Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1)), CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1))))
                        Dim gb As Graphics = Graphics.FromImage(CanvasWork)
                        gb.Transform = transMatrix
                        If Kazu0 >= 39 And Kazu0 <= 43 Then
                            gb.DrawImage(Me.PicSt2_Sfs2_9_Val00.Image, New Rectangle(New Point(CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) - 7), CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) - 18)), New Size(14, 36)), New Rectangle(New Point(0, 0), New Size(14, 36)), GraphicsUnit.Pixel)
                        End If
                        gb.Dispose()
                        transMatrix.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
            For Kazu0 As Integer = 56 To 56
                For Kazu1 As Integer = 0 To 107
                    If Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                        Dim transMatrix = New Drawing2D.Matrix()
                        transMatrix.RotateAt(CInt(-90 + Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1)), CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1))))
                        Dim gb As Graphics = Graphics.FromImage(CanvasWork)
                        gb.Transform = transMatrix
                        gb.DrawImage(Me.PicSt2_Fbs0_8_Val00.Image, New Rectangle(New Point(CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) - 8), CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) - 20)), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                        gb.Dispose()
                        transMatrix.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
        End If
        ' On stage 4, enemy 35 uses a 20×54 sprite and enemy 56 a 16×58 sprite. Both are tall, so
        ' the rotation rule at dr matters most here.
        If Me.m_Back_No = 4 Then
            For Kazu0 As Integer = 35 To 35
                For Kazu1 As Integer = 0 To 107
                    If Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                        Dim transMatrix = New Drawing2D.Matrix()
                        transMatrix.RotateAt(CInt(-90 + Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1)), CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1))))
                        Dim gb As Graphics = Graphics.FromImage(CanvasWork)
                        gb.Transform = transMatrix
                        If Kazu0 = 35 Then
                            gb.DrawImage(Me.PicSt4_Sfs2_4_Val00.Image, New Rectangle(New Point(CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) - 10), CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) - 27)), New Size(20, 54)), New Rectangle(New Point(0, 0), New Size(20, 54)), GraphicsUnit.Pixel)
                        End If
                        gb.Dispose()
                        transMatrix.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
            For Kazu0 As Integer = 56 To 56
                For Kazu1 As Integer = 0 To 107
                    If Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                        Dim transMatrix = New Drawing2D.Matrix()
                        transMatrix.RotateAt(CInt(-90 + Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1)), CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1))))
                        Dim gb As Graphics = Graphics.FromImage(CanvasWork)
                        gb.Transform = transMatrix
                        gb.DrawImage(Me.PicSt4_Fbs0_8_Val00.Image, New Rectangle(New Point(CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) - 8), CInt(Me.ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) - 29)), New Size(16, 58)), New Rectangle(New Point(0, 0), New Size(16, 58)), GraphicsUnit.Pixel)
                        gb.Dispose()
                        transMatrix.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
        End If


    End Sub
    ''' <summary>
    ''' Puts the other bullet family (65 enemies × 20 slots) into the same parked, inactive state
    ''' that Move writes for freed slots here. That means x = FieldWidth + 2550, with zero speed,
    ''' heading and flags. For example, FieldHeight = 480 gives y = 235.
    ''' </summary>
    Sub InitTeki1_1_C_V1_Val0_0_0()
        For Kazu0 As Integer = 0 To 64
            For Kazu1 As Integer = 0 To 19
                Me.ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = Me.FieldWidth + 2550
                Me.ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = (Me.FieldHeight - 10) / 2
                Me.ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 0
                Me.ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 0
                Me.ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0
                Me.ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
                Me.ch_Teki1_1_C_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
                Me.ch_Teki1_1_C_V1_Val0_0_0_stf(Kazu0, Kazu1) = 0
                Me.ch_Teki1_1_C_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
                Me.ch_Teki1_1_C_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
                Me.ch_Teki1_1_C_V1_Val0_0_0_active(Kazu0, Kazu1) = 0
            Next Kazu1
            ' The per-enemy counter is reset once per enemy, outside the slot loop, so that
            ' family's firing schedule starts from zero.
            Me.ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
        Next Kazu0
    End Sub
End Class
