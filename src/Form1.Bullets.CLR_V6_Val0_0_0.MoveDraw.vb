' Moves, steers, culls and draws a grid of moving entries addressed by row j (0 to 64) and slot i,
' all kept in parallel two-dimensional arrays for position (x, y), per-axis speed (dx, dy),
' heading dr in radians, frame timer drt and an active flag. The move routine is meant to run once
' per frame: it advances drt, bends dr along a fixed timed curve for the rows used by the current
' scene m_Back_No, moves each entry along its heading, parks entries that leave the field and sets
' ch_Jiki1_1_BonBon when an entry lands inside the player's hit box. The draw routine then paints
' each active entry of the same scene's rows, rotated to its heading, onto a caller-supplied
' bitmap. The init routine puts every slot of the V10 arrays into the parked, inactive state.
Imports System.Media

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' Animation Block Public Dim

    ' Window Const Public Dim

    ' Character Public Dim

    Public Const ch_Teki1_1_CLR_V10_Val0_0_0_MAX As Integer = 199

    ''' <summary>
    ''' Applies one frame of motion to every active entry. Steering only happens for scene 1 rows 28
    ''' to 34 and 56, and scene 4 rows 0 to 3, 38, 39 and 56; active entries in any other row, or in
    ''' any other scene, keep their current dr and travel in a straight line at their own speed.
    ''' Culling and the hit test apply to every active entry regardless of row or scene.
    ''' </summary>
    Public Sub MoveTeki1_1_CLR_V6_Val0_0_0()
        ' ch_Teki1_1_CLR_V6_Val0_0_0

        Dim j As Integer
        Dim i As Integer

        ' Rows are fixed at 65 (0 to 64), and slots run up to the V6 maximum, so every array
        ' indexed here must be at least that large in both dimensions. Inactive slots are skipped
        ' entirely, so their timers do not advance.
        For j = 0 To 64
            For i = 0 To ch_Teki1_1_CLR_V6_Val0_0_0_MAX
                If ch_Teki1_1_CLR_V6_Val0_0_0_active(j, i) = 1 Then

                    If (m_Back_No = 1) Then
                        ' And binds tighter than Or in Visual Basic, so this selects rows 28 to 34
                        ' plus row 56; the first two ranges take different sprites in the draw
                        ' routine but share the same motion.
                        If (j >= 28) And (j <= 31) Or (j >= 32) And (j <= 34) Or (j = 56) Then

                            ' drt counts frames along the curve: 1 to 3 hold the start heading, 4
                            ' to 13 turn one way, 14 to 300 turn back the other way, and 301
                            ' resets it to 0 so the next frame counts 1 and the cycle restarts
                            ' from the start heading.
                            ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) += 1

                            ' Worked example for slots 0 to 19: frames 1 to 3 set dr to 90
                            ' degrees; 6*pi/360 is 1 degree, so after frames 4 to 13 dr is 100
                            ' degrees; frames 14 to 300 then take off 1.3 degrees each, 287 x 1.3
                            ' = 373.1, ending near -273.1 degrees.
                            If (i >= 0) And (i <= 19) Then
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 1) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 3) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) = Math.PI / 2
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 4) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 13) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) += 6 * Math.PI / 360
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 14) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 300) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) -= 1.3 * Math.PI / 180
                                ' On the frame drt reaches 301, no branch above applies, so dr is
                                ' left unchanged for that one frame.
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 301) Then ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) = 0
                            End If

                            ' Mirror of the previous band: same 90 degree start, but it turns 1
                            ' degree per frame the other way and then 1.3 degrees per frame back,
                            ' so slots 0 to 19 and 20 to 39 curve in opposite senses.
                            If (i >= 20) And (i <= 39) Then
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 1) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 3) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) = Math.PI / 2
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 4) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 13) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) -= 6 * Math.PI / 360
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 14) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 300) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) += 1.3 * Math.PI / 180
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 301) Then ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) = 0
                            End If

                            ' The remaining bands repeat the same timing with different start
                            ' headings (100, 80, 110 and 70 degrees), alternating the turning
                            ' sense band by band, which fans the groups apart from one another.
                            If (i >= 40) And (i <= 59) Then
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 1) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 3) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) = 100 * Math.PI / 180
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 4) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 13) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) += 6 * Math.PI / 360
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 14) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 300) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) -= 1.3 * Math.PI / 180
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 301) Then ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) = 0
                            End If

                            If (i >= 60) And (i <= 79) Then
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 1) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 3) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) = 80 * Math.PI / 180
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 4) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 13) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) -= 6 * Math.PI / 360
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 14) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 300) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) += 1.3 * Math.PI / 180
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 301) Then ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) = 0
                            End If

                            If (i >= 80) And (i <= 99) Then
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 1) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 3) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) = 110 * Math.PI / 180
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 4) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 13) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) += 6 * Math.PI / 360
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 14) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 300) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) -= 1.3 * Math.PI / 180
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 301) Then ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) = 0
                            End If

                            ' The last band is bounded by the V6 slot maximum, so every slot from
                            ' 100 upward shares the 70 degree curve.
                            If (i >= 100) And (i <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX) Then
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 1) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 3) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) = 70 * Math.PI / 180
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 4) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 13) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) -= 6 * Math.PI / 360
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 14) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 300) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) += 1.3 * Math.PI / 180
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 301) Then ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) = 0
                            End If
                        End If
                    End If

                    ' Scene 4 uses the identical timed curve and band layout as scene 1; only the
                    ' set of rows differs (0 to 3, 38, 39 and 56).
                    If (m_Back_No = 4) Then
                        If (j >= 0) And (j <= 3) Or (j = 38) Or (j = 39) Or (j = 56) Then

                            ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) += 1

                            If (i >= 0) And (i <= 19) Then
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 1) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 3) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) = Math.PI / 2
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 4) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 13) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) += 6 * Math.PI / 360
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 14) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 300) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) -= 1.3 * Math.PI / 180
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 301) Then ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) = 0
                            End If

                            If (i >= 20) And (i <= 39) Then
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 1) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 3) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) = Math.PI / 2
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 4) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 13) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) -= 6 * Math.PI / 360
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 14) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 300) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) += 1.3 * Math.PI / 180
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 301) Then ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) = 0
                            End If

                            If (i >= 40) And (i <= 59) Then
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 1) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 3) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) = 100 * Math.PI / 180
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 4) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 13) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) += 6 * Math.PI / 360
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 14) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 300) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) -= 1.3 * Math.PI / 180
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 301) Then ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) = 0
                            End If

                            If (i >= 60) And (i <= 79) Then
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 1) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 3) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) = 80 * Math.PI / 180
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 4) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 13) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) -= 6 * Math.PI / 360
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 14) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 300) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) += 1.3 * Math.PI / 180
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 301) Then ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) = 0
                            End If

                            If (i >= 80) And (i <= 99) Then
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 1) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 3) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) = 110 * Math.PI / 180
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 4) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 13) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) += 6 * Math.PI / 360
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 14) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 300) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) -= 1.3 * Math.PI / 180
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 301) Then ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) = 0
                            End If

                            If (i >= 100) And (i <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX) Then
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 1) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 3) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) = 70 * Math.PI / 180
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 4) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 13) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) -= 6 * Math.PI / 360
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 14) And (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) <= 300) Then ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) += 1.3 * Math.PI / 180
                                If (ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) >= 301) Then ch_Teki1_1_CLR_V6_Val0_0_0_drt(j, i) = 0
                            End If
                        End If
                    End If

                    ' Heading is applied per axis with separate speeds: with dr at 100 degrees and
                    ' dx = dy = 4, x changes by about 4 x -0.174 = -0.69 and y by about 4 x 0.985
                    ' = 3.94. In GDI+ coordinates y grows downward, so a heading of 90 degrees
                    ' with positive dy moves straight down.
                    ch_Teki1_1_CLR_V6_Val0_0_0_x(j, i) += ch_Teki1_1_CLR_V6_Val0_0_0_dx(j, i) * Math.Cos(ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i))
                    ch_Teki1_1_CLR_V6_Val0_0_0_y(j, i) += ch_Teki1_1_CLR_V6_Val0_0_0_dy(j, i) * Math.Sin(ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i))

                    ' The field bounds have margins of 130 pixels left and right, shifted by WG,
                    ' and 60 pixels top and bottom, so an entry is culled only after it has fully
                    ' left the visible area.
                    If ch_Teki1_1_CLR_V6_Val0_0_0_x(j, i) <= -130 + WG Or ch_Teki1_1_CLR_V6_Val0_0_0_x(j, i) >= FieldWidth + WG + 130 Or ch_Teki1_1_CLR_V6_Val0_0_0_y(j, i) <= -60 Or ch_Teki1_1_CLR_V6_Val0_0_0_y(j, i) >= FieldHeight + 60 Then
                        ' Parking puts the entry far to the right of the field with zero speed;
                        ' the init routine uses the same resting values, so a culled slot looks
                        ' exactly like an unused one and can be reused by setting active again.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(j, i) = FieldWidth + 2550
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(j, i) = (FieldHeight - 10) / 2
                        ch_Teki1_1_CLR_V6_Val0_0_0_dx(j, i) = 0
                        ch_Teki1_1_CLR_V6_Val0_0_0_dy(j, i) = 0
                        ch_Teki1_1_CLR_V6_Val0_0_0_active(j, i) = 0
                    End If

                    ' The hit test runs after culling and uses only the entry's single point (x,
                    ' y), not its sprite extent; entries at or left of x = 0 are never tested.
                    If ch_Teki1_1_CLR_V6_Val0_0_0_x(j, i) > 0 Then
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is offset from the player's position Px, Py: 30 pixels
                            ' wide from Px+20 to Px+50 and 40 pixels tall from Py+30 to Py+70,
                            ' bounds inclusive.
                            If ch_Teki1_1_CLR_V6_Val0_0_0_x(j, i) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_CLR_V6_Val0_0_0_x(j, i) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_CLR_V6_Val0_0_0_y(j, i) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_CLR_V6_Val0_0_0_y(j, i) <= ch_Jiki1_1_Py + 70 Then
                                    ' Only ever sets the flag to 1; nothing in this routine clears
                                    ' it, so any number of hits in a frame has the same effect as
                                    ' one.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If
            Next
        Next j

    End Sub


    ''' <summary>
    ''' Draws the active entries of the rows steered in the current scene onto CanvasWork; for any
    ''' m_Back_No other than 1 or 4 nothing is drawn, and active entries in other rows are moved but
    ''' never painted. Rows are drawn in ascending order, so later rows appear on top of earlier
    ''' ones.
    ''' </summary>
    Public Sub DrawTeki1_1_CLR_V6_Val0_0_0(ByVal CanvasWork As Bitmap)

        Dim j As Integer
        Dim i As Integer

        If m_Back_No = 1 Then

            For j = 28 To 34

                For i = 0 To ch_Teki1_1_CLR_V6_Val0_0_0_MAX
                    If ch_Teki1_1_CLR_V6_Val0_0_0_active(j, i) = 1 Then

                        Dim matrix As New System.Drawing.Drawing2D.Matrix
                        ' Rotation is about the entry's own position; subtracting 90 degrees means
                        ' an entry heading straight down (dr = 90 degrees) is drawn unrotated.
                        ' CInt rounds the angle to whole degrees, so sprite orientation steps in 1
                        ' degree increments even though dr itself is fractional.
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_CLR_V6_Val0_0_0_x(j, i), ch_Teki1_1_CLR_V6_Val0_0_0_y(j, i)))

                        ' A new Graphics object is created and disposed for every sprite because
                        ' each one needs its own transform; both it and the matrix are disposed
                        ' right after drawing.
                        Dim Canvas As Graphics = Graphics.FromImage(CanvasWork)
                        Canvas.Transform = matrix

                        If j >= 28 And j <= 31 Then
                            ' The destination rectangle is centred on (x, y), half the width left
                            ' and half the height up, so the rotation point is the sprite's
                            ' centre; the source rectangle takes the top-left 14 by 42 pixels of
                            ' the image.
                            Canvas.DrawImage(PicSt1_Sfs2_1_Val01.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_CLR_V6_Val0_0_0_x(j, i) - 7, ch_Teki1_1_CLR_V6_Val0_0_0_y(j, i) - 21), New System.Drawing.Size(14, 42)), New Rectangle(0, 0, 14, 42), GraphicsUnit.Pixel)
                        End If

                        If j >= 32 And j <= 34 Then
                            ' Rows 32 to 34 use a smaller 12 by 36 sprite, centred the same way.
                            Canvas.DrawImage(PicSt1_Sfs3_3_Val00.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_CLR_V6_Val0_0_0_x(j, i) - 6, ch_Teki1_1_CLR_V6_Val0_0_0_y(j, i) - 18), New System.Drawing.Size(12, 36)), New Rectangle(0, 0, 12, 36), GraphicsUnit.Pixel)
                        End If
                        Canvas.Dispose()
                        matrix.Dispose()

                    End If
                Next

            Next j

            ' Row 56 is drawn after all of rows 28 to 34, so its sprites overlap theirs.
            For j = 56 To 56
                For i = 0 To ch_Teki1_1_CLR_V6_Val0_0_0_MAX
                    If ch_Teki1_1_CLR_V6_Val0_0_0_active(j, i) = 1 Then

                        Dim matrix As New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_CLR_V6_Val0_0_0_x(j, i), ch_Teki1_1_CLR_V6_Val0_0_0_y(j, i)))

                        Dim Canvas As Graphics = Graphics.FromImage(CanvasWork)
                        Canvas.Transform = matrix

                        Canvas.DrawImage(PicSt1_Fbs0_1_Val02.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_CLR_V6_Val0_0_0_x(j, i) - 7, ch_Teki1_1_CLR_V6_Val0_0_0_y(j, i) - 20), New System.Drawing.Size(14, 40)), New Rectangle(0, 0, 14, 40), GraphicsUnit.Pixel)
                        Canvas.Dispose()
                        matrix.Dispose()

                    End If
                Next
            Next j

        End If

        ' Scene 4 draws rows 0 to 3 and 38 to 39 with the same 14 by 42 image, then row 56 with
        ' its own sprite.
        If m_Back_No = 4 Then

            For j = 0 To 3

                For i = 0 To ch_Teki1_1_CLR_V6_Val0_0_0_MAX
                    If ch_Teki1_1_CLR_V6_Val0_0_0_active(j, i) = 1 Then

                        Dim matrix As New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_CLR_V6_Val0_0_0_x(j, i), ch_Teki1_1_CLR_V6_Val0_0_0_y(j, i)))

                        Dim Canvas As Graphics = Graphics.FromImage(CanvasWork)
                        Canvas.Transform = matrix

                        If j >= 0 And j <= 3 Then
                            Canvas.DrawImage(PicSzak7_0_Val02.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_CLR_V6_Val0_0_0_x(j, i) - 7, ch_Teki1_1_CLR_V6_Val0_0_0_y(j, i) - 21), New System.Drawing.Size(14, 42)), New Rectangle(0, 0, 14, 42), GraphicsUnit.Pixel)
                        End If
                        Canvas.Dispose()
                        matrix.Dispose()

                    End If
                Next

            Next j

            For j = 38 To 39

                For i = 0 To ch_Teki1_1_CLR_V6_Val0_0_0_MAX
                    If ch_Teki1_1_CLR_V6_Val0_0_0_active(j, i) = 1 Then

                        Dim matrix As New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_CLR_V6_Val0_0_0_x(j, i), ch_Teki1_1_CLR_V6_Val0_0_0_y(j, i)))

                        Dim Canvas As Graphics = Graphics.FromImage(CanvasWork)
                        Canvas.Transform = matrix

                        If j = 38 Or j = 39 Then
                            Canvas.DrawImage(PicSzak7_0_Val02.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_CLR_V6_Val0_0_0_x(j, i) - 7, ch_Teki1_1_CLR_V6_Val0_0_0_y(j, i) - 21), New System.Drawing.Size(14, 42)), New Rectangle(0, 0, 14, 42), GraphicsUnit.Pixel)
                        End If
                        Canvas.Dispose()
                        matrix.Dispose()

                    End If
                Next

            Next j

            For j = 56 To 56
                For i = 0 To ch_Teki1_1_CLR_V6_Val0_0_0_MAX
                    If ch_Teki1_1_CLR_V6_Val0_0_0_active(j, i) = 1 Then

                        Dim matrix As New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V6_Val0_0_0_dr(j, i) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_CLR_V6_Val0_0_0_x(j, i), ch_Teki1_1_CLR_V6_Val0_0_0_y(j, i)))

                        Dim Canvas As Graphics = Graphics.FromImage(CanvasWork)
                        Canvas.Transform = matrix

                        ' This sprite is 16 by 48, offset by 8 and 24 to stay centred on the
                        ' entry's position.
                        Canvas.DrawImage(PicSt4_Fbs0_0_Val00.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_CLR_V6_Val0_0_0_x(j, i) - 8, ch_Teki1_1_CLR_V6_Val0_0_0_y(j, i) - 24), New System.Drawing.Size(16, 48)), New Rectangle(0, 0, 16, 48), GraphicsUnit.Pixel)
                        Canvas.Dispose()
                        matrix.Dispose()

                    End If
                Next
            Next j

        End If

    End Sub

    ''' <summary>
    ''' Resets every slot in all 65 rows of the V10 arrays, up to the 199 slot maximum, to the
    ''' parked state, and clears each row's counter; it must run before those arrays are used so no
    ''' slot starts active or with stale timers.
    ''' </summary>
    Public Sub InitTeki1_1_CLR_V10_Val0_0_0()

        Dim j As Integer
        Dim i As Integer

        For j = 0 To 64
            For i = 0 To ch_Teki1_1_CLR_V10_Val0_0_0_MAX
                ' Same far-right, vertically centred resting position and zero speed that the move
                ' routine uses when it culls an entry.
                ch_Teki1_1_CLR_V10_Val0_0_0_x(j, i) = FieldWidth + 2550
                ch_Teki1_1_CLR_V10_Val0_0_0_y(j, i) = (FieldHeight - 10) / 2
                ch_Teki1_1_CLR_V10_Val0_0_0_dx(j, i) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_dy(j, i) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_dr(j, i) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_drt(j, i) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_acnt(j, i) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_stf(j, i) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(j, i) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_bonbon_cnt(j, i) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_active(j, i) = 0
            Next
            ' The per-row counter is cleared once per row, outside the slot loop.
            ch_Teki1_1_CLR_V10_Val0_0_0_cnt(j) = 0
        Next j

    End Sub

End Class
