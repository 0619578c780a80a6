' Manages pools of enemy projectiles as 2D arrays indexed by emitter (0 to 64) and slot (0 to each
' family's MAX). Init parks every slot off-screen and inactive. Set advances a per-emitter counter
' and calls Put at scheduled counts, and Put activates a slot with a start point taken from its
' emitter and a fixed heading. Move steps each active slot along its heading, retires slots that
' leave the bounds and raises the player hit flag, while Draw renders active slots rotated to
' their heading for one background number only. Init must run before the others because it gives
' every slot its parked state.
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Ch

    Public Sub MoveTeki1_1_C_V4_Val0_0_0()
        ' Visits all 65 emitters and every slot. Each move adds dx·cos(dr) to x and dy·sin(dr) to
        ' y, so with dx = dy the bullet steps that many pixels along heading dr.
        For Kazu0 = 0 To 64
            For Kazu1 = 0 To ch_Teki1_1_C_V4_Val0_0_0_MAX
                If ch_Teki1_1_C_V4_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                    '移動
                    ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_C_V4_Val0_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_C_V4_Val0_0_0_dr(Kazu0, Kazu1))
                    ch_Teki1_1_C_V4_Val0_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_C_V4_Val0_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_C_V4_Val0_0_0_dr(Kazu0, Kazu1))

                    '画面外消滅
                    If ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1) <= -130 + WG Or
                        ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1) >= FieldWidth + WG + 130 Or
                        ch_Teki1_1_C_V4_Val0_0_0_y(Kazu0, Kazu1) <= -60 Or
                        ch_Teki1_1_C_V4_Val0_0_0_y(Kazu0, Kazu1) >= FieldHeight + 60 Then

                        ' Parking spot for unused slots, far right of the play area and at
                        ' mid-height, e.g. FieldHeight = 480 gives y = 235.
                        ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1) = FieldWidth + 2550
                        ch_Teki1_1_C_V4_Val0_0_0_y(Kazu0, Kazu1) = (FieldHeight - 10) / 2
                        ch_Teki1_1_C_V4_Val0_0_0_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_C_V4_Val0_0_0_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_C_V4_Val0_0_0_active(Kazu0, Kazu1) = 0
                    End If

                    '自機と敵機の衝突検出
                    If ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1) > 0 Then
                        ' A hit is tested while the player is active or not yet flagged. Because
                        ' of the Or, an active player is still tested even when BonBon is already
                        ' 1.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' Hit box is the bullet's centre point inside x from Px+20 to Px+50
                            ' and y from Py+30 to Py+70. A slot retired just above sits at
                            ' FieldWidth+2550, which passes the x > 0 test but never lies in this
                            ' box.
                            If ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And
                                ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50 Then

                                If ch_Teki1_1_C_V4_Val0_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And
                                    ch_Teki1_1_C_V4_Val0_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then

                                    ' Only the player flag is set; the bullet stays active and
                                    ' keeps moving.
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
    ''' Drawn only when m_Back_No is 1, and only for emitters 4 to 7 and 48 to 53, each group with
    ''' its own sprite. Active slots of other emitters are still moved but never drawn.
    ''' </summary>
    Public Sub DrawTeki1_1_C_V4_Val0_0_0(ByVal CanvasWork As Bitmap)
        If m_Back_No = 1 Then
            For Kazu0 = 4 To 7
                For Kazu1 = 0 To ch_Teki1_1_C_V4_Val0_0_0_MAX
                    If ch_Teki1_1_C_V4_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        Dim myMatrix As New System.Drawing.Drawing2D.Matrix
                        ' Heading in radians becomes degrees minus 90, rounded to a whole number
                        ' by CInt, and the sprite is turned about the bullet's centre. For
                        ' example, dr = 3π/2 gives 270 − 90 = 180 degrees.
                        myMatrix.RotateAt(CInt(-90 + (ch_Teki1_1_C_V4_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI)), New Point(ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_C_V4_Val0_0_0_y(Kazu0, Kazu1)))
                        ' A fresh Graphics is made per bullet because each bullet needs its own
                        ' transform; both it and the matrix are disposed right after the draw.
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = myMatrix
                        ' The 16×38 top-left part of the image is drawn centred on (x, y), with
                        ' the coordinates converted to whole pixels.
                        g.DrawImage(PicBo00_p00_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1) - 8, ch_Teki1_1_C_V4_Val0_0_0_y(Kazu0, Kazu1) - 19), New Size(16, 38)), New Rectangle(New Point(0, 0), New Size(16, 38)), GraphicsUnit.Pixel)
                        g.Dispose()
                        myMatrix.Dispose()
                    End If
                Next
            Next
            ' Same drawing for the second emitter group, using an 18×36 sprite centred the same
            ' way.
            For Kazu0 = 48 To 53
                For Kazu1 = 0 To ch_Teki1_1_C_V4_Val0_0_0_MAX
                    If ch_Teki1_1_C_V4_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        Dim myMatrix As New System.Drawing.Drawing2D.Matrix
                        myMatrix.RotateAt(CInt(-90 + (ch_Teki1_1_C_V4_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI)), New Point(ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_C_V4_Val0_0_0_y(Kazu0, Kazu1)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = myMatrix
                        g.DrawImage(PicBo1_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1) - 9, ch_Teki1_1_C_V4_Val0_0_0_y(Kazu0, Kazu1) - 18), New Size(18, 36)), New Rectangle(New Point(0, 0), New Size(18, 36)), GraphicsUnit.Pixel)
                        g.Dispose()
                        myMatrix.Dispose()
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Parks every slot off-screen and inactive and zeroes the per-enemy counters; the park
    ''' position comes from FieldWidth and FieldHeight, so those must be set and the arrays allocated first.
    ''' </summary>
    Public Sub InitTeki1_1_C_V5_Val0_0_0()
        For Kazu0 = 0 To 64
            For Kazu1 = 0 To ch_Teki1_1_C_V5_Val0_0_0_MAX
                ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) = FieldWidth + 2550
                ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1) = (FieldHeight - 10) / 2
                ch_Teki1_1_C_V5_Val0_0_0_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_C_V5_Val0_0_0_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = 0
                ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_C_V5_Val0_0_0_acnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_C_V5_Val0_0_0_stf(Kazu0, Kazu1) = 0
                ch_Teki1_1_C_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_C_V5_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_C_V5_Val0_0_0_active(Kazu0, Kazu1) = 0
            Next
            ' Resetting the emitter's counter makes Set's firing schedule start over from the
            ' beginning.
            ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) = 0
        Next
    End Sub
    ''' <summary>
    ''' Acts only on an inactive slot, so calls for a live slot are ignored. Position, speed and
    ''' heading are set only for background 3, emitters 44 to 46 and an in-range slot. The
    ''' bookkeeping below runs in every case, so a slot outside those conditions becomes active with
    ''' the position and speed it already held.
    ''' </summary>
    Public Sub PutTeki1_1_C_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_C_V5_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 3 Then
                If Kazu0 >= 44 And Kazu0 <= 46 Then
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                        ' Spawn point is offset from the emitter: x = Px + 15 and y = Py − 89 −
                        ' 3·Rt1_3. For example, Py = 300 and Rt1_3 = 2 give y = 205.
                        ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 2 + 13
                        ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 50 - 64 + 30 - 3 * ch_Teki1_1_Rt1_3(Kazu0)
                        ' Equal axis speeds of 9 make each Move step 9 pixels along the heading.
                        ch_Teki1_1_C_V5_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V5_Val0_0_0_dy(Kazu0, Kazu1) = 9
                        ' Slots are split into groups of 20, one heading per group. The group 0 to
                        ' 19 gets 3π/2, where sin = −1, so y falls by 9 per move. The other four
                        ' constants lie about ±0.14 and ±0.28 radians either side of it, fanning
                        ' the five groups around that direction.
                        If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = (3 * Math.PI / 2) + (0 * Math.PI / 20)
                        If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = 4.572762640225144
                        If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = 4.852015320544236
                        If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = 4.4331363000655974
                        If Kazu1 >= 80 And Kazu1 <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = 4.991641660703783
                    End If
                End If
            End If
            ' These fields are cleared on every launch so a reused slot does not carry state from
            ' its previous flight.
            ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V5_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V5_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V5_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V5_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Fires slot i when the counter equals 4·i; for example, i = 5 fires at count 20.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_C_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) = i + (3 * i) Then
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' At count 5·i it fires slot i in each of the five 20-slot heading groups, one bullet per
    ''' heading. For example, i = 3 at count 15 fires slots 3, 23, 43, 63 and 83, so i + 80 must
    ''' stay within MAX.
    ''' </summary>
    Public Sub SetPtn5Teki1_1_C_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, i)
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, i + 20)
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, i + (2 * 20))
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, i + (3 * 20))
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, i + (4 * 20))
        End If
    End Sub
    ''' <summary>
    ''' The counter is raised before the patterns are checked, so each call sees counts from 1
    ''' upward.
    ''' </summary>
    Public Sub SetTeki1_1_C_V5_Val0_0_0(ByVal Kazu0 As Integer)
        ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) += 1
        If m_Back_No = 3 Then
            If Kazu0 >= 44 And Kazu0 <= 46 Then
                ' The 5·i targets are distinct, so at most one pattern fires per call. Volleys
                ' come at counts 5, 10, … 95.
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V5_Val0_0_0(Kazu0, i)
                Next
                ' Reaching 95 resets the counter to 0, which the next call raises to 1, so the
                ' volley sequence repeats every 95 calls. Emitters outside 44 to 46 are counted
                ' but never reset here.
                If ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) >= 99 - 4 Then
                    ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same stepping, retirement and hit test as the V4 family, over the V5 arrays and all 65
    ''' emitters.
    ''' </summary>
    Public Sub MoveTeki1_1_C_V5_Val0_0_0()
        For Kazu0 = 0 To 64
            For Kazu1 = 0 To ch_Teki1_1_C_V5_Val0_0_0_MAX
                If ch_Teki1_1_C_V5_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                    '移動
                    ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_C_V5_Val0_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1))
                    ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_C_V5_Val0_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1))

                    '画面外消滅
                    If ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) <= -130 + WG Or
                        ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) >= FieldWidth + WG + 130 Or
                        ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1) <= -60 Or
                        ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1) >= FieldHeight + 60 Then

                        ' The retired slot is parked far right at mid-height, so the hit test that
                        ' follows on the same pass cannot match it.
                        ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) = FieldWidth + 2550
                        ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1) = (FieldHeight - 10) / 2
                        ch_Teki1_1_C_V5_Val0_0_0_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_C_V5_Val0_0_0_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_C_V5_Val0_0_0_active(Kazu0, Kazu1) = 0
                    End If

                    '自機と敵機の衝突検出
                    If ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) > 0 Then
                        ' Same player-flag condition as in the V4 hit test, including testing
                        ' while the player is active even after BonBon is set.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And
                                ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50 Then

                                If ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And
                                    ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then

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
    ''' Drawn only for background 3 and emitters 44 to 46, the only emitters Put places. Each bullet
    ''' uses a 12×38 sprite centred on its point.
    ''' </summary>
    Public Sub DrawTeki1_1_C_V5_Val0_0_0(ByVal CanvasWork As Bitmap)
        If m_Back_No = 3 Then
            For Kazu0 = 44 To 46
                For Kazu1 = 0 To ch_Teki1_1_C_V5_Val0_0_0_MAX
                    If ch_Teki1_1_C_V5_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        Dim myMatrix As New System.Drawing.Drawing2D.Matrix
                        ' The rotation works as in the V4 draw; for example, dr = 4.5728 gives
                        ' about 262 degrees, which becomes 172 after subtracting 90.
                        myMatrix.RotateAt(CInt(-90 + (ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI)), New Point(ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = myMatrix
                        g.DrawImage(PicSt3_Sfs2_3_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) - 6, ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1) - 19), New Size(12, 38)), New Rectangle(New Point(0, 0), New Size(12, 38)), GraphicsUnit.Pixel)
                        g.Dispose()
                        myMatrix.Dispose()
                    End If
                Next
            Next
        End If
    End Sub
    ''' <summary>
    ''' Gives the V6 family the same parked, inactive and zeroed start as the V5 Init, so FieldWidth
    ''' and FieldHeight must already be set.
    ''' </summary>
    Public Sub InitTeki1_1_CLR_V6_Val0_0_0()
        For Kazu0 = 0 To 64
            For Kazu1 = 0 To ch_Teki1_1_CLR_V6_Val0_0_0_MAX
                ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = FieldWidth + 2550
                ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = (FieldHeight - 10) / 2
                ch_Teki1_1_CLR_V6_Val0_0_0_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_acnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_stf(Kazu0, Kazu1) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_active(Kazu0, Kazu1) = 0
            Next
            ' The emitter counter is cleared once after all of its slots are reset.
            ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) = 0
        Next
    End Sub

End Class
