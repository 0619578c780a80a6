' Moves, draws and spawns two families of enemy units, each kept in parallel arrays indexed by a
' row (0 to 64) and a slot within that row. The V2 family is driven by MoveTeki1_1_C_V2_Val4_0_0,
' which steers selected rows along curving paths, advances every active slot, parks any that leave
' the field and checks each against the player's box. DrawTeki1_1_C_V2_Val4_0_0 then renders the
' curved rows rotated to their heading, reading the positions and angles that Move wrote. The V4
' family is cleared by InitTeki1_1_C_V4_Val0_0_0 and filled in bursts by SetTeki1_1_C_V4_Val0_0_0,
' which counts calls per row and hands slots to PutTeki1_1_C_V4_Val0_0_0 through the SetPtn
' helpers. m_Back_No, the shared stage number, chooses which rows each routine touches.
Option Strict Off
Option Explicit On
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "宣言・エリア"

    '背景関連

    '自機関連

    '敵ユニット関連

#End Region

#Region "動作・エリア"

    '========================================================================================
    '敵ユニット
    '========================================================================================

#Region "Teki1_1_V2_4_0_0" 'h⟶h折れ線など

    ''' <summary>
    ''' Per-frame update for every V2 slot; dr is the heading in radians and drt is a per-slot tick
    ''' counter that only the stage-specific rows below advance.
    ''' </summary>
    Public Sub MoveTeki1_1_C_V2_Val4_0_0()
        Dim tw1 As Integer
        Dim tw2 As Integer

        For tw1 = 0 To 64
            For tw2 = 0 To 39
                ' Inactive slots are skipped entirely, so their stored position, speed and heading
                ' stay frozen until something reactivates them.
                If ch_Teki1_1_C_V2_Val4_0_0_active(tw1, tw2) = 1 Then

                    ' Stage 1 curves rows 35 to 37; slots 0-19 turn one way and slots 20-39 the
                    ' other, so the two halves of a row mirror each other.
                    If m_Back_No = 1 Then
                        If tw1 >= 35 And tw1 <= 37 Then
                            ' drt is bumped before the range tests, so the first frame after a
                            ' reset sees 1 and snaps the heading back to PI/2.
                            ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) += 1
                            If tw2 >= 0 And tw2 <= 19 Then
                                ' Ticks 1-4 hold the heading at PI/2, where Cos is 0 and Sin is 1,
                                ' so the unit moves straight down the screen by dy per frame.
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 1 And ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) <= 4 Then ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) = PI * 0.5
                                ' Both bands from tick 5 to 400 apply the same step, so the
                                ' heading turns steadily for 396 frames: 396 x 1.5 degrees = 594
                                ' degrees on stage 1.
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 5 And ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) <= 74 Then ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) += PI / 120
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 75 And ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) <= 400 Then ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) += PI / 120
                                ' At tick 401 the counter drops to 0, and the next frame restarts
                                ' the cycle at 1, so one full cycle lasts 401 frames.
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 401 Then ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) = 0
                            End If
                            If tw2 >= 20 And tw2 <= 39 Then
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 1 And ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) <= 4 Then ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) = PI * 0.5
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 5 And ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) <= 74 Then ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) -= PI / 120
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 75 And ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) <= 400 Then ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) -= PI / 120
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 401 Then ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) = 0
                            End If
                        End If
                    End If

                    ' Stage 2 curves only row 56; with PI/180 per frame the 396 turning ticks add
                    ' up to 396 degrees.
                    If m_Back_No = 2 Then
                        If tw1 = 56 Then
                            ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) += 1
                            If tw2 >= 0 And tw2 <= 19 Then
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 1 And ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) <= 4 Then ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) = PI * 0.5
                                ' Stages 2 and 4 turn more slowly, PI/180 (1 degree) per frame.
                                ' Here the first half subtracts and the second half adds, which is
                                ' the reverse of stage 1.
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 5 And ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) <= 74 Then ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) -= PI / 180
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 75 And ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) <= 400 Then ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) -= PI / 180
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 401 Then ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) = 0
                            End If
                            If tw2 >= 20 And tw2 <= 39 Then
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 1 And ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) <= 4 Then ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) = PI * 0.5
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 5 And ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) <= 74 Then ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) += PI / 180
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 75 And ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) <= 400 Then ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) += PI / 180
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 401 Then ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) = 0
                            End If
                        End If
                    End If

                    ' Stage 4 uses the same timing and turn rate as stage 2, applied to row 35.
                    If m_Back_No = 4 Then
                        If tw1 = 35 Then
                            ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) += 1
                            If tw2 >= 0 And tw2 <= 19 Then
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 1 And ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) <= 4 Then ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) = PI * 0.5
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 5 And ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) <= 74 Then ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) -= PI / 180
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 75 And ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) <= 400 Then ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) -= PI / 180
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 401 Then ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) = 0
                            End If
                            If tw2 >= 20 And tw2 <= 39 Then
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 1 And ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) <= 4 Then ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) = PI * 0.5
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 5 And ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) <= 74 Then ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) += PI / 180
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 75 And ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) <= 400 Then ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) += PI / 180
                                If ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) >= 401 Then ch_Teki1_1_C_V2_Val4_0_0_drt(tw1, tw2) = 0
                            End If
                        End If
                    End If

                    ' Every active slot moves here whether or not its row was steered above; dx
                    ' and dy scale the Cos and Sin parts separately, so unequal values stretch the
                    ' path.
                    ch_Teki1_1_C_V2_Val4_0_0_x(tw1, tw2) += ch_Teki1_1_C_V2_Val4_0_0_dx(tw1, tw2) * Cos(ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2))
                    ch_Teki1_1_C_V2_Val4_0_0_y(tw1, tw2) += ch_Teki1_1_C_V2_Val4_0_0_dy(tw1, tw2) * Sin(ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2))

                    ' The cull box reaches 630 units past each horizontal edge, offset by WG, but
                    ' only 60 units past the top and bottom.
                    If ch_Teki1_1_C_V2_Val4_0_0_x(tw1, tw2) <= -630 + WG Or
                    ch_Teki1_1_C_V2_Val4_0_0_x(tw1, tw2) >= FieldWidth + WG + 630 Or
                    ch_Teki1_1_C_V2_Val4_0_0_y(tw1, tw2) <= -60 Or
                    ch_Teki1_1_C_V2_Val4_0_0_y(tw1, tw2) >= FieldHeight + 60 Then
                        ' A culled slot is parked far to the right at mid-height with zero speed,
                        ' the same state that InitTeki1_1_C_V4_Val0_0_0 gives its own family.
                        ch_Teki1_1_C_V2_Val4_0_0_x(tw1, tw2) = FieldWidth + 2550
                        ch_Teki1_1_C_V2_Val4_0_0_y(tw1, tw2) = (FieldHeight - 10) / 2
                        ch_Teki1_1_C_V2_Val4_0_0_dx(tw1, tw2) = 0
                        ch_Teki1_1_C_V2_Val4_0_0_dy(tw1, tw2) = 0
                        ' Clearing active here makes this slot skip both the next Move and Draw;
                        ' its drt and dr are left as they were.
                        ch_Teki1_1_C_V2_Val4_0_0_active(tw1, tw2) = 0
                    End If

                    ' The hit test runs after movement and culling, so it uses this frame's new
                    ' position, and only while x is positive.
                    If ch_Teki1_1_C_V2_Val4_0_0_x(tw1, tw2) > 0 Then

                        ' The test applies while the player is active or while BonBon is still 0.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then

                            ' The hit box is 30 units wide and 40 tall, offset from the player's
                            ' Px/Py: the unit's point must lie in Px+20..Px+50 and Py+30..Py+70.
                            If ch_Teki1_1_C_V2_Val4_0_0_x(tw1, tw2) >= ch_Jiki1_1_Px + 20 And
                            ch_Teki1_1_C_V2_Val4_0_0_x(tw1, tw2) <= ch_Jiki1_1_Px + 50 Then

                                If ch_Teki1_1_C_V2_Val4_0_0_y(tw1, tw2) >= ch_Jiki1_1_Py + 30 And
                                ch_Teki1_1_C_V2_Val4_0_0_y(tw1, tw2) <= ch_Jiki1_1_Py + 70 Then

                                    ' Any one slot touching the box sets the flag; nothing in this
                                    ' routine sets it back to 0.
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
    ''' Draws only the rows that Move steers on the current stage, each onto CanvasWork with a
    ''' rotation matching its heading.
    ''' </summary>
    Public Sub DrawTeki1_1_C_V2_Val4_0_0(ByVal CanvasWork As System.Drawing.Bitmap)
        Dim tw1 As Integer
        Dim tw2 As Integer

        If m_Back_No = 1 Then

            For tw1 = 35 To 37
                For tw2 = 0 To 39
                    If ch_Teki1_1_C_V2_Val4_0_0_active(tw1, tw2) = 1 Then
                        Dim g As Graphics
                        Dim M As System.Drawing.Drawing2D.Matrix

                        ' RotateAt turns -90 + heading in degrees about the unit's own point; dr =
                        ' PI/2 (straight down) gives 0, so the sprite art faces down unrotated,
                        ' and dr = PI gives 90. CInt rounds the angle to a whole degree.
                        M = New System.Drawing.Drawing2D.Matrix

                        'y軸を中心に回転
                        M.RotateAt(-90 + CInt(ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) * 180 / PI),
                        New Point(CInt(ch_Teki1_1_C_V2_Val4_0_0_x(tw1, tw2)), CInt(ch_Teki1_1_C_V2_Val4_0_0_y(tw1, tw2))))

                        ' A fresh Graphics is made for each slot so the transform belongs to this
                        ' one sprite; both objects are disposed right after drawing.
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = M

                        If tw1 >= 35 And tw1 <= 37 Then

                            ' The 16x40 destination is offset by half its size (8, 20), centring
                            ' the sprite on the rotation point so it spins in place.
                            g.DrawImage(
                            Me.PicSt1_Sfs4_8_Val00.Image,
                            New Rectangle(CInt(ch_Teki1_1_C_V2_Val4_0_0_x(tw1, tw2) - 8), CInt(ch_Teki1_1_C_V2_Val4_0_0_y(tw1, tw2) - 20), 16, 40), New Rectangle(0, 0, 16, 40), GraphicsUnit.Pixel)

                        End If

                        g.Dispose()
                        M.Dispose()

                    End If
                Next
            Next

        End If

        If m_Back_No = 2 Then

            ' Stage 2 draws row 56 with a 20x44 sprite, again centred by offsetting half its size
            ' (10, 22).
            For tw1 = 56 To 56
                For tw2 = 0 To 39
                    If ch_Teki1_1_C_V2_Val4_0_0_active(tw1, tw2) = 1 Then

                        Dim g As Graphics
                        Dim M As System.Drawing.Drawing2D.Matrix

                        M = New System.Drawing.Drawing2D.Matrix

                        'y軸を中心に回転
                        M.RotateAt(-90 + CInt(ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) * 180 / PI),
                        New Point(CInt(ch_Teki1_1_C_V2_Val4_0_0_x(tw1, tw2)), CInt(ch_Teki1_1_C_V2_Val4_0_0_y(tw1, tw2))))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = M

                        g.DrawImage(
                        Me.PicSt2_Fbs0_8_Val03.Image,
                        New Rectangle(CInt(ch_Teki1_1_C_V2_Val4_0_0_x(tw1, tw2) - 10), CInt(ch_Teki1_1_C_V2_Val4_0_0_y(tw1, tw2) - 22), 20, 44), New Rectangle(0, 0, 20, 44), GraphicsUnit.Pixel)

                        g.Dispose()
                        M.Dispose()

                    End If
                Next
            Next

        End If

        ' This block draws row 35 for stage 4, the row that Move curves on that stage.
        If m_Back_No = 4 Then

            For tw1 = 35 To 35
                For tw2 = 0 To 39
                    If ch_Teki1_1_C_V2_Val4_0_0_active(tw1, tw2) = 1 Then

                        Dim g As Graphics
                        Dim M As System.Drawing.Drawing2D.Matrix

                        M = New System.Drawing.Drawing2D.Matrix

                        'y軸を中心に回転
                        M.RotateAt(-90 + CInt(ch_Teki1_1_C_V2_Val4_0_0_dr(tw1, tw2) * 180 / PI),
                        New Point(CInt(ch_Teki1_1_C_V2_Val4_0_0_x(tw1, tw2)), CInt(ch_Teki1_1_C_V2_Val4_0_0_y(tw1, tw2))))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = M

                        If tw1 = 35 Then

                            ' The 62x56 stage-4 sprite is centred with offsets 31 and 28; the
                            ' source rectangle always starts at the image's top-left corner.
                            g.DrawImage(
                            Me.PicSt4_Sfs2_1_Val02.Image,
                            New Rectangle(CInt(ch_Teki1_1_C_V2_Val4_0_0_x(tw1, tw2) - 31), CInt(ch_Teki1_1_C_V2_Val4_0_0_y(tw1, tw2) - 28), 62, 56), New Rectangle(0, 0, 62, 56), GraphicsUnit.Pixel)

                        End If

                        g.Dispose()
                        M.Dispose()

                    End If
                Next
            Next

        End If

    End Sub

#End Region

#Region "Teki1_1_V4_0_0_0" 'h⟶h分離

    ''' <summary>
    ''' Puts every V4 slot in rows 0 to 64 into the parked, inactive state and zeroes each row's
    ''' burst counter; slot count per row comes from ch_Teki1_1_C_V4_Val0_0_0_MAX.
    ''' </summary>
    Public Sub InitTeki1_1_C_V4_Val0_0_0()
        Dim tw1 As Integer
        Dim tw2 As Integer

        For tw1 = 0 To 64
            For tw2 = 0 To ch_Teki1_1_C_V4_Val0_0_0_MAX
                ch_Teki1_1_C_V4_Val0_0_0_x(tw1, tw2) = FieldWidth + 2550
                ' The y value (FieldHeight - 10) / 2 places the parked unit at mid-field height.
                ch_Teki1_1_C_V4_Val0_0_0_y(tw1, tw2) = (FieldHeight - 10) / 2
                ch_Teki1_1_C_V4_Val0_0_0_dx(tw1, tw2) = 0
                ch_Teki1_1_C_V4_Val0_0_0_dy(tw1, tw2) = 0
                ch_Teki1_1_C_V4_Val0_0_0_dr(tw1, tw2) = 0
                ch_Teki1_1_C_V4_Val0_0_0_drt(tw1, tw2) = 0
                ch_Teki1_1_C_V4_Val0_0_0_acnt(tw1, tw2) = 0
                ch_Teki1_1_C_V4_Val0_0_0_stf(tw1, tw2) = 0
                ch_Teki1_1_C_V4_Val0_0_0_bonbon(tw1, tw2) = 0
                ch_Teki1_1_C_V4_Val0_0_0_bonbon_cnt(tw1, tw2) = 0
                ch_Teki1_1_C_V4_Val0_0_0_active(tw1, tw2) = 0
            Next tw2
            ' Resetting cnt restarts SetTeki1_1_C_V4_Val0_0_0's burst cycle for this row.
            ch_Teki1_1_C_V4_Val0_0_0_cnt(tw1) = 0
        Next
    End Sub

    ''' <summary>
    ''' Spawns one V4 slot; a call for a slot that is still active does nothing, so a slot can only
    ''' be reused after it has been deactivated.
    ''' </summary>
    Public Sub PutTeki1_1_C_V4_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_C_V4_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            ' Position, speed and heading are only set for stage 1 rows 4, 6, 48-50 and 5, 7,
            ' 51-53; for any other stage or row only the flags after this block are written, so
            ' the slot keeps its earlier position and speed.
            If m_Back_No = 1 Then
                ' And binds tighter than Or here, so this reads row 4, row 6, or rows 48 to 50.
                If Kazu0 = 4 Or Kazu0 = 6 Or Kazu0 >= 48 And Kazu0 <= 50 Then

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Slot groups 0-19, 20-39, 40-59 and 60-MAX start 80 units from (Px+15,
                        ' Py+15) at angles 90 degrees apart; e.g. with Rot1_3 = 10, group 0 sits
                        ' at -30 degrees, about (Px+84.3, Py-25).
                        ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 80 * Cos((-3 * ch_Teki1_1_Rot1_3(Kazu0)) * PI / 180)
                        ch_Teki1_1_C_V4_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 80 * Sin((-3 * ch_Teki1_1_Rot1_3(Kazu0)) * PI / 180)
                        ch_Teki1_1_C_V4_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V4_Val0_0_0_dy(Kazu0, Kazu1) = 9
                        ' The heading equals the spawn angle, so each unit flies straight outward
                        ' from the centre at speed 9 on both axes.
                        ch_Teki1_1_C_V4_Val0_0_0_dr(Kazu0, Kazu1) = (-3 * ch_Teki1_1_Rot1_3(Kazu0)) * PI / 180
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 80 * Cos(((90 - 3 * ch_Teki1_1_Rot1_3(Kazu0))) * PI / 180)
                        ch_Teki1_1_C_V4_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 80 * Sin(((90 - 3 * ch_Teki1_1_Rot1_3(Kazu0))) * PI / 180)
                        ch_Teki1_1_C_V4_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V4_Val0_0_0_dy(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V4_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 3 * ch_Teki1_1_Rot1_3(Kazu0)) * PI / 180
                    End If

                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 80 * Cos(((180 - 3 * ch_Teki1_1_Rot1_3(Kazu0))) * PI / 180)
                        ch_Teki1_1_C_V4_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 80 * Sin(((180 - 3 * ch_Teki1_1_Rot1_3(Kazu0))) * PI / 180)
                        ch_Teki1_1_C_V4_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V4_Val0_0_0_dy(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V4_Val0_0_0_dr(Kazu0, Kazu1) = (180 - 3 * ch_Teki1_1_Rot1_3(Kazu0)) * PI / 180
                    End If

                    If Kazu1 >= 60 And Kazu1 <= ch_Teki1_1_C_V4_Val0_0_0_MAX Then
                        ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 80 * Cos(((270 - 3 * ch_Teki1_1_Rot1_3(Kazu0))) * PI / 180)
                        ch_Teki1_1_C_V4_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 80 * Sin(((270 - 3 * ch_Teki1_1_Rot1_3(Kazu0))) * PI / 180)
                        ch_Teki1_1_C_V4_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V4_Val0_0_0_dy(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V4_Val0_0_0_dr(Kazu0, Kazu1) = (270 - 3 * ch_Teki1_1_Rot1_3(Kazu0)) * PI / 180
                    End If

                End If

                ' Rows 5, 7 and 51-53 add 3 x Rot1_3 instead of subtracting it, so their four-way
                ' spread turns the opposite way as Rot1_3 changes.
                If Kazu0 = 5 Or Kazu0 = 7 Or Kazu0 >= 51 And Kazu0 <= 53 Then

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 80 * Cos((3 * ch_Teki1_1_Rot1_3(Kazu0)) * PI / 180)
                        ch_Teki1_1_C_V4_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 80 * Sin((3 * ch_Teki1_1_Rot1_3(Kazu0)) * PI / 180)
                        ch_Teki1_1_C_V4_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V4_Val0_0_0_dy(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V4_Val0_0_0_dr(Kazu0, Kazu1) = (3 * ch_Teki1_1_Rot1_3(Kazu0)) * PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 80 * Cos(((90 + 3 * ch_Teki1_1_Rot1_3(Kazu0))) * PI / 180)
                        ch_Teki1_1_C_V4_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 80 * Sin(((90 + 3 * ch_Teki1_1_Rot1_3(Kazu0))) * PI / 180)
                        ch_Teki1_1_C_V4_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V4_Val0_0_0_dy(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V4_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 3 * ch_Teki1_1_Rot1_3(Kazu0)) * PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 80 * Cos(((180 + 3 * ch_Teki1_1_Rot1_3(Kazu0))) * PI / 180)
                        ch_Teki1_1_C_V4_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 80 * Sin(((180 + 3 * ch_Teki1_1_Rot1_3(Kazu0))) * PI / 180)
                        ch_Teki1_1_C_V4_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V4_Val0_0_0_dy(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V4_Val0_0_0_dr(Kazu0, Kazu1) = (180 + 3 * ch_Teki1_1_Rot1_3(Kazu0)) * PI / 180
                    End If
                    If Kazu1 >= 60 And Kazu1 <= ch_Teki1_1_C_V4_Val0_0_0_MAX Then
                        ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 80 * Cos(((270 + 3 * ch_Teki1_1_Rot1_3(Kazu0))) * PI / 180)
                        ch_Teki1_1_C_V4_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 80 * Sin(((270 + 3 * ch_Teki1_1_Rot1_3(Kazu0))) * PI / 180)
                        ch_Teki1_1_C_V4_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V4_Val0_0_0_dy(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V4_Val0_0_0_dr(Kazu0, Kazu1) = (270 + 3 * ch_Teki1_1_Rot1_3(Kazu0)) * PI / 180
                    End If
                End If

            End If

            ' These resets and the activation happen on every successful call, including the stage
            ' and row combinations that set no position above.
            ch_Teki1_1_C_V4_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V4_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V4_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V4_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V4_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V4_Val0_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Spawns slot i alone when the row's counter reaches i + 3*i, that is 4*i; for i = 3 that is
    ''' count 12.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_C_V4_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V4_Val0_0_0_cnt(Kazu0) = i + 3 * i Then
            PutTeki1_1_C_V4_Val0_0_0(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' Spawns slot i in all four groups (i, i+20, i+40, i+60) when the row's counter equals 5*i,
    ''' giving one ring of four units per match.
    ''' </summary>
    Public Sub SetPtn5Teki1_1_C_V4_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V4_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V4_Val0_0_0(Kazu0, i)
            PutTeki1_1_C_V4_Val0_0_0(Kazu0, i + 20)
            PutTeki1_1_C_V4_Val0_0_0(Kazu0, i + 40)
            PutTeki1_1_C_V4_Val0_0_0(Kazu0, i + 60)
        End If
    End Sub

    '全体
    Public Sub SetTeki1_1_C_V4_Val0_0_0(ByVal Kazu0 As Integer)
        Dim tw1 As Integer
        ' The counter is bumped before testing, so within a cycle it reads 1, 2, 3 and so on at
        ' the moment the patterns are checked.
        ch_Teki1_1_C_V4_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then

            ' The row list covers both row sets that PutTeki1_1_C_V4_Val0_0_0 positions on stage
            ' 1.
            If Kazu0 >= 4 And Kazu0 <= 7 Or Kazu0 >= 48 And Kazu0 <= 53 Then
                ' Each multiple of 5 up to 95 matches exactly one tw1, so a ring goes out every 5
                ' calls: count 5 spawns slot 1's ring, count 95 slot 19's.
                For tw1 = 0 To 19
                    SetPtn5Teki1_1_C_V4_Val0_0_0(Kazu0, tw1)
                Next
                ' Wrapping at 95 makes the cycle 95 calls long; the next call brings the counter
                ' back to 1.
                If ch_Teki1_1_C_V4_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V4_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If

        End If

    End Sub

#End Region

#End Region

End Class
