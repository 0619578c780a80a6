' Fires, moves, draws and hit-tests ring-shaped volleys of bullets for enemy emitters, keeping
' each bullet in parallel two-dimensional arrays indexed by emitter (Kazu0, 0 to 64) and bullet
' slot (Kazu1, 0 to 107). SetTeki1_1_V18_108_En_L_Val1_0_0 counts calls per emitter and, at set
' counts, has PutTeki1_1_V18_108_En_L_Val1_0_0 launch groups of 18 bullets from an offset of that
' enemy's position, each group a full circle with one bullet aimed at the player.
' MoveTeki1_1_V18_108_En_L_Val1_0_0 advances active bullets, parks those that leave the field and
' flags the player on contact, and DrawTeki1_1_V18_108_En_L_Val1_0_0 paints them turned to their
' heading. Which emitters fire, where they spawn and which sprite they use depend on m_Back_No
' being 1, 2 or 4. InitTeki1_1_V18_108_En_R_Val1_0_0 parks and clears the parallel set of arrays
' named En_R.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Launches a bullet into slot (Kazu0, Kazu1) only when that slot is inactive, so a bullet
    ''' still in flight is never restarted; it sets spawn point, speed and heading, then resets the
    ''' per-bullet counters and marks the slot active.
    ''' </summary>
    Public Sub PutTeki1_1_V18_108_En_L_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
            ' The spawn point is an offset from enemy Kazu0's position (ch_Teki1_1_Px,
            ' ch_Teki1_1_Py) minus terms scaled by its ch_Teki1_1_Rt1_* values; an m_Back_No and
            ' emitter pair with no branch here leaves x and y at whatever they held.
            If m_Back_No = 1 Then
                If Kazu0 >= 38 And Kazu0 <= 41 Then
                    ' Example: with Rt1_2 and Rt1_3 both 0, x is Px - 45 and y is Py - 87.
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0)
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 23 - 89 + 30 - 3 * ch_Teki1_1_Rt1_3(Kazu0)
                End If
                ' And binds tighter than Or, so this test covers emitters 42 to 47.
                If Kazu0 >= 42 And Kazu0 <= 44 Or Kazu0 >= 45 And Kazu0 <= 47 Then
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.2 * ch_Teki1_1_Rt1_5(Kazu0) - 31 - 20 - 30
                    ' The constants sum to -191, so these emitters spawn 191 pixels above Py
                    ' whatever their Rt1 values.
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 - 34 - 31 - 9 - 131
                End If
                If Kazu0 = 56 Then
                    ' The constants in x sum to -73, less the weighted Rt1_2 to Rt1_6 terms; y
                    ' works out to Py - 68.
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 43 - 58 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 2.8 * ch_Teki1_1_Rt1_3(Kazu0) - 2.8 * ch_Teki1_1_Rt1_4(Kazu0) - 5.5 * ch_Teki1_1_Rt1_5(Kazu0) - 5.1 * ch_Teki1_1_Rt1_6(Kazu0) + 58 - 30
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 14 - 45 + 23 + 14 + 44 - 102 + 17
                End If
            End If
            If m_Back_No = 2 Then
                If Kazu0 >= 39 And Kazu0 <= 43 Then
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 34 - 49 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.9 * ch_Teki1_1_Rt1_3(Kazu0) - 3 * ch_Teki1_1_Rt1_4(Kazu0)
                    ' The constants sum to -269, so y does not depend on the Rt1 values here.
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 25 - 42 - 197
                End If
                If Kazu0 = 56 Then
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0)
                    ' The constants sum to -194, giving Py - 194 - 4 * Rt1_3.
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 36 - 140 + 40 - 4 * ch_Teki1_1_Rt1_3(Kazu0) - 53
                End If
            End If
            If m_Back_No = 4 Then
                If Kazu0 = 35 Then
                    ' The constants in x sum to -85; y below sums to Py - 224.
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) - 2.1 * ch_Teki1_1_Rt1_3(Kazu0) + 60 + 40
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 24 - 42 - 37 - 75 - 84
                End If
                If Kazu0 = 56 Then
                    ' The constants in x sum to -125; y below sums to Py - 148.
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 1 * ch_Teki1_1_Rt1_3(Kazu0) - 8.2 * ch_Teki1_1_Rt1_4(Kazu0) - 6 * ch_Teki1_1_Rt1_5(Kazu0)
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 34 - 44 - 129 - 85 + 67 + 97
                End If
            End If
            ' Both speed components are 16, so each bullet travels 16 pixels per move call along
            ' dr; slots outside 0 to 107 get no speed or heading.
            If Kazu1 >= 0 And Kazu1 <= 107 Then
                ch_Teki1_1_V18_108_En_L_Val1_0_0_dx(Kazu0, Kazu1) = 16
                ch_Teki1_1_V18_108_En_L_Val1_0_0_dy(Kazu0, Kazu1) = 16
            End If
            ' dr aims from the bullet's centre (x+5, y+5) to the player's point (Px+30, Py+30):
            ' Atan2 gives the player-to-bullet angle and adding pi reverses it. The index within
            ' the group times 20 degrees then turns it, and 18 x 20 = 360, so each group of 18
            ' forms a full ring with its first slot aimed at the player. Example: slot 20 is index
            ' 2 of group 18 to 35, so it flies 40 degrees off the aimed line.
            If Kazu1 >= 0 And Kazu1 <= 17 Then ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 0) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            ' The remaining groups use the same formula from their first slots (18, 36, 54, 72,
            ' 90); since the player's position is read at launch, each group aims where the player
            ' is when that group fires.
            If Kazu1 >= 18 And Kazu1 <= 35 Then ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 18) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 36 And Kazu1 <= 53 Then ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 36) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 54 And Kazu1 <= 71 Then ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 54) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 72 And Kazu1 <= 89 Then ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 72) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 90 And Kazu1 <= 107 Then ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 90) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            ' drt, acnt, bonbon and bonbon_cnt are cleared and stf set to 1 so a reused slot
            ' starts fresh; the move routine in this class reads none of them.
            ch_Teki1_1_V18_108_En_L_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_L_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_L_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V18_108_En_L_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_L_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Marking the slot active makes the move and draw routines process it and blocks
            ' further launches into it until it leaves the field.
            ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If

    End Sub
    ''' <summary>
    ''' Advances emitter Kazu0's call counter and fires a volley at set counts: slots 0-17 at 10,
    ''' 18-35 at 15, 36-53 at 30, 54-71 at 35, 72-89 at 50 and 90-107 at 55, giving three pairs of
    ''' rings five calls apart. A ring slot whose bullet is still flying from an earlier cycle is
    ''' skipped by the put routine.
    ''' </summary>
    Public Sub SetTeki1_1_V18_108_En_L_Val1_0_0(ByVal Kazu0 As Integer)
        ' Only these pairs fire: m_Back_No 1 with emitters 38-47 or 56, 2 with 39-43 or 56, 4 with
        ' 35 or 56; for any other pair the counter stays put. The same pairs have spawn branches
        ' in the put routine and sprites in the draw routine.
        If (m_Back_No = 1 And (Kazu0 >= 38 And Kazu0 <= 47 Or Kazu0 = 56)) Or (m_Back_No = 2 And (Kazu0 >= 39 And Kazu0 <= 43 Or Kazu0 = 56)) Or (m_Back_No = 4 And (Kazu0 = 35 Or Kazu0 = 56)) Then
            ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) += 1
            If ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 10 Then
                For i As Integer = 0 To 17
                    PutTeki1_1_V18_108_En_L_Val1_0_0(Kazu0, i)
                Next
            End If
            If ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 15 Then
                For i As Integer = 18 To 35
                    PutTeki1_1_V18_108_En_L_Val1_0_0(Kazu0, i)
                Next
            End If
            If ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 30 Then
                For i As Integer = 36 To 53
                    PutTeki1_1_V18_108_En_L_Val1_0_0(Kazu0, i)
                Next
            End If
            If ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 35 Then
                For i As Integer = 54 To 71
                    PutTeki1_1_V18_108_En_L_Val1_0_0(Kazu0, i)
                Next
            End If
            If ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 50 Then
                For i As Integer = 72 To 89
                    PutTeki1_1_V18_108_En_L_Val1_0_0(Kazu0, i)
                Next
            End If
            If ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 55 Then
                For i As Integer = 90 To 107
                    PutTeki1_1_V18_108_En_L_Val1_0_0(Kazu0, i)
                Next
            End If

            ' Either branch resets the counter once it reaches 200; since no volley fires at 200,
            ' the next call counts 1 and the firing cycle is 200 calls long.
            If Kazu0 = 54 Or Kazu0 = 55 Then
                If ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 0
                End If
            Else
                If ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Steps all 65 x 108 slots once: active bullets move by their speed along dr, are removed when
    ''' they pass 60 pixels beyond the field, and set the player's hit flag when their centre falls
    ''' in the player's box.
    ''' </summary>
    Public Sub MoveTeki1_1_V18_108_En_L_Val1_0_0()

        For Kazu0 As Integer = 0 To 64
            For Kazu1 As Integer = 0 To 107
                If ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                    ' Example: a bullet whose centre sits 90 pixels straight above the aim point
                    ' has Atan2(-90, 0) = -pi/2, so dr = pi/2 for index 0, giving cos 0 and sin 1;
                    ' it moves 16 pixels down per call.
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_V18_108_En_L_Val1_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1))
                    ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_V18_108_En_L_Val1_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1))
                    ' The margin is wider than half of any sprite drawn here (at most 29 pixels),
                    ' so a bullet is out of view before removal; horizontal bounds are shifted by
                    ' WG, vertical ones are not.
                    If ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) <= -60 + WG Or ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) >= FieldWidth + 60 + WG Or ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) >= FieldHeight + 60 Then
                        ' Parked far right of the field at mid-height with zero speed, the same
                        ' state the init routine gives, and marked inactive so the put routine may
                        ' reuse the slot.
                        ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) = FieldWidth + 2550
                        ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) = (FieldHeight - 10) / 2
                        ch_Teki1_1_V18_108_En_L_Val1_0_0_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_L_Val1_0_0_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 0
                    End If
                    ' Only bullets with positive x are tested against the player.
                    If ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) > 0 Then
                        ' With Or, a player with ch_Jiki1_1_Active = 1 is tested even if
                        ' ch_Jiki1_1_BonBon is already 1.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The bullet centre (x+5, y+5) must lie in the box Px+20 to Px+50
                            ' across and Py+30 to Py+70 down, edges included.
                            If ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the player's flag is set; the bullet stays active and
                                    ' keeps flying.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next

    End Sub
    ''' <summary>
    ''' Paints each active bullet of the emitters that fire under the current m_Back_No onto
    ''' CanvasWork, turned about its own position so the sprite lies along its heading; bullets of
    ''' other emitters are moved but not painted here.
    ''' </summary>
    Public Sub DrawTeki1_1_V18_108_En_L_Val1_0_0(ByVal CanvasWork As Bitmap)
        Dim g As System.Drawing.Graphics
        Dim m As System.Drawing.Drawing2D.Matrix
        If m_Back_No = 1 Then
            For Kazu0 As Integer = 38 To 47
                For Kazu1 As Integer = 0 To 107
                    If ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                        m = New System.Drawing.Drawing2D.Matrix
                        ' The turn is dr in degrees minus 90, rounded to whole degrees by CInt: a
                        ' bullet heading straight down (dr = pi/2) gets 0 degrees, so sprites
                        ' appear as stored when moving down, while one heading right (dr = 0) is
                        ' turned -90 degrees.
                        m.RotateAt(CInt((-90) + ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1))))
                        ' A new Graphics is made per bullet and disposed with its matrix below, so
                        ' each transform applies only to that bullet's sprite.
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        ' The destination is offset by half the sprite's width and height so it is
                        ' centred on (x, y), the turning point; source and destination are the
                        ' same size, so nothing is scaled. Example: a bullet at (200, 100) draws
                        ' its 22 x 38 image from (189, 81).
                        If Kazu0 >= 38 And Kazu0 <= 41 Then g.DrawImage(PicSt1_Sfs5_11_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) - 11), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) - 19)), New Size(22, 38)), New Rectangle(New Point(0, 0), New Size(22, 38)), GraphicsUnit.Pixel)
                        ' Same image as emitters 38-41 but a 16 x 40 crop from its top-left
                        ' corner.
                        If Kazu0 >= 42 And Kazu0 <= 44 Then g.DrawImage(PicSt1_Sfs5_11_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) - 8), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) - 20)), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                        If Kazu0 >= 45 And Kazu0 <= 47 Then g.DrawImage(PicSt1_Sfs7_15_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) - 7), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) - 19)), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
            ' Emitter 56 fires under each m_Back_No handled here but takes a different image for
            ' each value.
            For Kazu0 As Integer = 56 To 56
                For Kazu1 As Integer = 0 To 107
                    If ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                        m = New System.Drawing.Drawing2D.Matrix
                        m.RotateAt(CInt((-90) + ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1))))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        If Kazu0 = 56 Then g.DrawImage(PicSt1_Fbs0_10_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) - 7), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) - 20)), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
        End If

        ' For m_Back_No 2 all five emitters 39-43 share one 14 x 36 sprite.
        If m_Back_No = 2 Then
            For Kazu0 As Integer = 39 To 43
                For Kazu1 As Integer = 0 To 107
                    If ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                        m = New System.Drawing.Drawing2D.Matrix
                        m.RotateAt(CInt((-90) + ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1))))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        If Kazu0 >= 39 And Kazu0 <= 43 Then g.DrawImage(PicSt2_Sfs2_9_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) - 7), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) - 18)), New Size(14, 36)), New Rectangle(New Point(0, 0), New Size(14, 36)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
            For Kazu0 As Integer = 56 To 56
                For Kazu1 As Integer = 0 To 107
                    If ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                        m = New System.Drawing.Drawing2D.Matrix
                        m.RotateAt(CInt((-90) + ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1))))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        If Kazu0 = 56 Then g.DrawImage(PicSt2_Fbs0_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) - 8), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) - 20)), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
        End If

        ' For m_Back_No 4 only emitters 35 and 56 are painted; their sprites, 20 x 54 and 16 x 58,
        ' are the tallest drawn here.
        If m_Back_No = 4 Then
            For Kazu0 As Integer = 35 To 35
                For Kazu1 As Integer = 0 To 107
                    If ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                        m = New System.Drawing.Drawing2D.Matrix
                        m.RotateAt(CInt((-90) + ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1))))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        If Kazu0 = 35 Then g.DrawImage(PicSt4_Sfs2_4_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) - 10), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) - 27)), New Size(20, 54)), New Rectangle(New Point(0, 0), New Size(20, 54)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
            For Kazu0 As Integer = 56 To 56
                For Kazu1 As Integer = 0 To 107
                    If ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                        m = New System.Drawing.Drawing2D.Matrix
                        m.RotateAt(CInt((-90) + ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1))))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        If Kazu0 = 56 Then g.DrawImage(PicSt4_Fbs0_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) - 8), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) - 29)), New Size(16, 58)), New Rectangle(New Point(0, 0), New Size(16, 58)), GraphicsUnit.Pixel)
                        g.Dispose()
                        m.Dispose()
                    End If
                Next
            Next
        End If

    End Sub
    ''' <summary>
    ''' Parks every slot of the En_R arrays far right of the field at mid-height, with zero speed,
    ''' heading and counters, and inactive; the En_L arrays used by the routines above are not reset
    ''' here.
    ''' </summary>
    Public Sub InitTeki1_1_V18_108_En_R_Val1_0_0()

        For Kazu0 As Integer = 0 To 64
            For Kazu1 As Integer = 0 To 107
                ' This x and y match the park position the move routine gives a bullet that leaves
                ' the field.
                ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) = FieldWidth + 2550
                ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) = (FieldHeight - 10) / 2
                ch_Teki1_1_V18_108_En_R_Val1_0_0_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_acnt(Kazu0, Kazu1) = 0

                ch_Teki1_1_V18_108_En_R_Val1_0_0_stf(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_active(Kazu0, Kazu1) = 0
            Next
            ' The per-emitter volley counter is cleared once per emitter, after its 108 slots, so
            ' its firing cycle restarts from the beginning.
            ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 0
        Next

    End Sub
End Class
