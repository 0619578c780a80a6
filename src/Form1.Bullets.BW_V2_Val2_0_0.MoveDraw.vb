' Steers, moves, hit-tests and draws bullets kept in parallel Form1 arrays on a 65 by 40 grid of
' slots indexed (i, j), and resets the matching Val3_0_0 arrays. MoveTeki1_1_BW_V2_Val2_0_0
' advances each active slot's tick counter drt to turn its heading dr, moves the slot along dr,
' parks slots that leave the field and sets ch_Jiki1_1_BonBon on contact with the player box.
' DrawTeki1_1_BW_V2_Val2_0_0 reads the same x, y, dr and active arrays and paints each active
' bullet rotated to its heading. Both use m_Back_No to pick the same row ranges, so each value
' yields one set of steered and drawn rows. InitTeki1_1_BW_V2_Val3_0_0 puts every Val3_0_0 slot
' into the same parked, zero-speed state that the move code uses for spent bullets.
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every call visits all 2600 slots, but only slots whose active flag is 1 are changed.
    ''' Steering, movement, the bounds test and the hit test all run in that order for one slot
    ''' before the next slot is visited.
    ''' </summary>
    Public Sub MoveTeki1_1_BW_V2_Val2_0_0()
        ' The loops run 0 To 64 and 0 To 39 inclusive, so every per-slot array must allow those
        ' indexes.
        For i As Integer = 0 To 64
            For j As Integer = 0 To 39
                If ch_Teki1_1_BW_V2_Val2_0_0_active(i, j) = 1 Then
                    ' m_Back_No chooses which rows are steered. Active slots in other rows skip
                    ' steering, keep their current dr and drt, and still move in a straight line
                    ' below.
                    If m_Back_No = 1 Then
                        ' And binds tighter than Or in VB, so this reads as (32 to 34) or (38 to
                        ' 41).
                        If i >= 32 And i <= 34 Or i >= 38 And i <= 41 Then
                            ' The counter is raised before it is tested, so a slot whose drt is 0
                            ' sees 1 on this tick. Ticks 1 to 3 hold the start angle, 4 to 23 turn
                            ' fast, 24 to 300 turn slowly, and tick 301 resets the counter. The
                            ' cycle therefore repeats every 301 ticks.
                            ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) += 1
                            ' Columns 0 to 19 turn by subtracting from dr. Columns 20 to 39 below
                            ' add the same steps from a mirrored start angle.
                            If j >= 0 And j <= 19 Then
                                ' dr is in radians and 4.363323129985823 is 250 degrees. Assigning
                                ' it on each of ticks 1 to 3 also snaps back a heading left over
                                ' from the previous cycle.
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = 4.363323129985823
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 23 Then
                                    ' This is 7.5 degrees per tick over 20 ticks, 150 degrees in
                                    ' all, so the heading goes from 250 to 100 degrees.
                                    ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) -= 0.1308996938995747
                                End If
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    ' This is 0.9 degrees per tick over 277 ticks, 249.3 degrees
                                    ' in all, taking 100 degrees to about -149.3. dr is never
                                    ' wrapped into 0 to 2π, and Cos and Sin accept the negative
                                    ' value.
                                    ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) -= 0.015707963267948967
                                End If
                                ' On tick 301 none of the three ranges match, so the heading is
                                ' unchanged. The counter goes to 0, and the next tick becomes tick
                                ' 1 again.
                                If Not (ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) < 301) Then ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                            End If
                            ' 5.061454830783555 is 290 degrees, which is 270 plus 20 where the
                            ' other half starts at 270 minus 20. Adding equal steps makes each
                            ' column mirror its partner about 270 degrees. After the fast turn,
                            ' for example, 290 + 150 = 440 degrees, the same as 80, mirroring 100.
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = 5.061454830783555
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) += 0.1308996938995747
                                End If
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) += 0.015707963267948967
                                End If
                                If Not (ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) < 301) Then ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Rows 45 to 47 turn 8.5 degrees per fast tick, so 20 ticks make 170
                        ' degrees. That takes 250 to 80 degrees and 290 to 460 degrees, which is
                        ' 100.
                        If i >= 45 And i <= 47 Then
                            ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = 4.363323129985823
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) -= 0.14835298641951802
                                End If
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) -= 0.015707963267948967
                                End If
                                If Not (ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) < 301) Then ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = 5.061454830783555
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) += 0.14835298641951802
                                End If
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) += 0.015707963267948967
                                End If
                                If Not (ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) < 301) Then ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Row 56 turns 9 degrees per fast tick, so 20 ticks make 180 degrees. That
                        ' takes 250 to 70 degrees and 290 to 470 degrees, which is 110.
                        If i = 56 Then
                            ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = 4.363323129985823
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) -= 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) -= 0.015707963267948967
                                End If
                                If Not (ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) < 301) Then ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = 5.061454830783555
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) += 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) += 0.015707963267948967
                                End If
                                If Not (ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) < 301) Then ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If
                    ' Here the fast step is 8 degrees, so 20 ticks make 160 degrees. Both halves
                    ' come out at 90 degrees, since 250 - 160 = 90 and 290 + 160 = 450.
                    If m_Back_No = 2 Then
                        If i >= 30 And i <= 33 Or i >= 39 And i <= 43 Then
                            ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = 4.363323129985823
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) -= 0.13962634015954636
                                End If
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) -= 0.015707963267948967
                                End If
                                If Not (ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) < 301) Then ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = 5.061454830783555
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) += 0.13962634015954636
                                End If
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) += 0.015707963267948967
                                End If
                                If Not (ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) < 301) Then ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If
                    ' Here the start angles are 225 and 315 degrees, 45 degrees either side of
                    ' 270. The fast step is 6.75 degrees, so 20 ticks make 135 degrees and both
                    ' halves again reach 90 degrees.
                    If m_Back_No = 3 Then
                        If i >= 20 And i <= 23 Then
                            ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = 3.9269908169872414
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) -= 0.11780972450961724
                                End If
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) -= 0.015707963267948967
                                End If
                                If Not (ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) < 301) Then ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 3 Then ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) = 5.497787143782138
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) += 0.11780972450961724
                                End If
                                If ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) += 0.015707963267948967
                                End If
                                If Not (ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) < 301) Then ch_Teki1_1_BW_V2_Val2_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If
                    ' Each axis has its own speed factor, dx for x and dy for y. For example, dr =
                    ' 250 degrees with dx = dy = 5 gives a step of about -1.71 in x and -4.70 in
                    ' y.
                    ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) += ch_Teki1_1_BW_V2_Val2_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j))
                    ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) += ch_Teki1_1_BW_V2_Val2_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j))
                    ' The field is allowed a 330-pixel margin on each side, shifted by WG, and a
                    ' 60-pixel margin above and below. Reaching a bound exactly also counts as
                    ' leaving.
                    If ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) <= -330 + WG Or ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) >= FieldWidth + WG + 330 Or ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) <= -60 Or ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) >= FieldHeight + 60 Then
                        ' Parked bullets sit far to the right with zero speed. For example, with
                        ' FieldHeight = 480 the y is 235, and "/" is floating division into a Double.
                        ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) = FieldWidth + 2550
                        ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) = (FieldHeight - 10) / 2
                        ch_Teki1_1_BW_V2_Val2_0_0_dx(i, j) = 0
                        ch_Teki1_1_BW_V2_Val2_0_0_dy(i, j) = 0
                        ' Once active is 0, later Move calls and Draw skip the slot.
                        ch_Teki1_1_BW_V2_Val2_0_0_active(i, j) = 0
                    End If
                    ' This test still runs for a bullet parked in this same tick. Its x of FieldWidth +
                    ' 2550 only matches when the player's Px is near that value.
                    If ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) > 0 Then
                        ' Because of the Or, the box test is skipped only when ch_Jiki1_1_Active
                        ' is not 1 and ch_Jiki1_1_BonBon is not 0.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box spans Px+20 to Px+50 in x and Py+30 to Py+70 in y, 30 by
                            ' 40 pixels with inclusive edges, so a bullet at exactly Px+50 still
                            ' hits.
                            If ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the player's flag changes. The bullet stays active and
                                    ' keeps moving, so it can meet the box again on later ticks.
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
    ''' Only rows that Move steers for the current m_Back_No are painted, and active slots in other
    ''' rows are not drawn here. Groups are painted in loop order, so later groups overlap earlier
    ''' ones.
    ''' </summary>
    Public Sub DrawTeki1_1_BW_V2_Val2_0_0(CanvasWork As Bitmap)
        If m_Back_No = 1 Then
            For i As Integer = 32 To 34
                For j As Integer = 0 To 39
                    If ch_Teki1_1_BW_V2_Val2_0_0_active(i, j) = 1 Then
                        Dim mtx As New Matrix()
                        ' The angle is -90 plus dr in degrees, rounded by CInt to a whole degree,
                        ' with halves going to the even value. At dr = 250 degrees the sprite
                        ' turns 160 degrees, and at dr = 90 degrees it is drawn unrotated. The
                        ' pivot is the bullet's rounded position, which is also the centre of the
                        ' target rectangle.
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j))))
                        ' A new Graphics is made for each bullet so its transform applies to this
                        ' sprite only. Both it and the Matrix are disposed right after the draw.
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx
                        ' The target rectangle is 14 by 44 starting at x-7, y-22, so it is centred
                        ' on the bullet. The source rectangle is the image's top-left 14 by 44
                        ' pixels, so the sprite is copied without scaling.
                        If i >= 32 And i <= 34 Then g.DrawImage(PicSt1_Sfs3_3_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) - 7), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) - 22)), New Size(14, 44)), New Rectangle(New Point(0, 0), New Size(14, 44)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()
                    End If
                Next
            Next
            ' This group works the same way with a 20 by 40 sprite centred by offsets of 10 and
            ' 20.
            For i As Integer = 38 To 41
                For j As Integer = 0 To 39
                    If ch_Teki1_1_BW_V2_Val2_0_0_active(i, j) = 1 Then
                        Dim mtx As New Matrix()
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx
                        If i >= 38 And i <= 41 Then g.DrawImage(PicSt1_Sfs5_6_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) - 10), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) - 20)), New Size(20, 40)), New Rectangle(New Point(0, 0), New Size(20, 40)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()
                    End If
                Next
            Next
            ' This group uses a 16 by 48 sprite centred by offsets of 8 and 24.
            For i As Integer = 45 To 47
                For j As Integer = 0 To 39
                    If ch_Teki1_1_BW_V2_Val2_0_0_active(i, j) = 1 Then
                        Dim mtx As New Matrix()
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx
                        If i >= 45 And i <= 47 Then g.DrawImage(PicSt1_Sfs7_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) - 8), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) - 24)), New Size(16, 48)), New Rectangle(New Point(0, 0), New Size(16, 48)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()
                    End If
                Next
            Next
            For i As Integer = 56 To 56
                For j As Integer = 0 To 39
                    If ch_Teki1_1_BW_V2_Val2_0_0_active(i, j) = 1 Then
                        Dim mtx As New Matrix()
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx
                        ' The single row 56 is drawn with no row test, using a 22 by 50 sprite
                        ' centred by offsets of 11 and 25.
                        g.DrawImage(PicSt1_Fbs0_12_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) - 11), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) - 25)), New Size(22, 50)), New Rectangle(New Point(0, 0), New Size(22, 50)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()
                    End If
                Next
            Next
        End If
        ' For m_Back_No 2 the rows are 30 to 33 and 39 to 43, the same rows Move steers for this
        ' value.
        If m_Back_No = 2 Then
            For i As Integer = 30 To 33
                For j As Integer = 0 To 39
                    If ch_Teki1_1_BW_V2_Val2_0_0_active(i, j) = 1 Then
                        Dim mtx As New Matrix()
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx
                        If i >= 30 And i <= 33 Then g.DrawImage(PicSt2_Sfs1_3_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) - 9), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) - 19)), New Size(18, 38)), New Rectangle(New Point(0, 0), New Size(18, 38)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()
                    End If
                Next
            Next
            For i As Integer = 39 To 43
                For j As Integer = 0 To 39
                    If ch_Teki1_1_BW_V2_Val2_0_0_active(i, j) = 1 Then
                        Dim mtx As New Matrix()
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx
                        ' A 14 by 42 sprite is centred by offsets of 7 and 21.
                        If i >= 39 And i <= 43 Then g.DrawImage(PicSt2_Sfs2_9_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) - 7), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) - 21)), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()
                    End If
                Next
            Next
        End If
        ' For m_Back_No 3 only rows 20 to 23 are drawn, the same rows Move steers for this value.
        If m_Back_No = 3 Then
            For i As Integer = 20 To 23
                For j As Integer = 0 To 39
                    If ch_Teki1_1_BW_V2_Val2_0_0_active(i, j) = 1 Then
                        Dim mtx As New Matrix()
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val2_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx
                        ' The 36 by 48 sprite is centred by offsets of 18 and 24, and pixels are
                        ' copied one to one from the image's top-left corner.
                        If i >= 20 And i <= 23 Then g.DrawImage(PicSt3_Sfs1_1_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val2_0_0_x(i, j) - 18), CInt(ch_Teki1_1_BW_V2_Val2_0_0_y(i, j) - 24)), New Size(36, 48)), New Rectangle(New Point(0, 0), New Size(36, 48)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Every Val3_0_0 slot becomes inactive with zero speed, heading, counters and flags, then the
    ''' per-row count is cleared.
    ''' </summary>
    Public Sub InitTeki1_1_BW_V2_Val3_0_0()
        For i As Integer = 0 To 64
            For j As Integer = 0 To 39
                ' This is the same parking spot MoveTeki1_1_BW_V2_Val2_0_0 uses for spent bullets.
                ' For example, with FieldHeight = 480, y becomes 235.
                ch_Teki1_1_BW_V2_Val3_0_0_x(i, j) = FieldWidth + 2550
                ch_Teki1_1_BW_V2_Val3_0_0_y(i, j) = (FieldHeight - 10) / 2
                ch_Teki1_1_BW_V2_Val3_0_0_dx(i, j) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_dy(i, j) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_acnt(i, j) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_stf(i, j) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_bonbon(i, j) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_active(i, j) = 0
            Next
            ' The per-row count is indexed by i only, so it is cleared once per row after all 40
            ' columns of that row are reset.
            ch_Teki1_1_BW_V2_Val3_0_0_cnt(i) = 0
        Next
    End Sub
End Class
