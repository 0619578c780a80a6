' Draws the player's active shots onto a work bitmap, checks them against enemies, and moves the
' debris that a hit leaves behind. DisplayJiki1_1Shot1_1 picks a sprite set from m_Jiki_No and
' ch_Jiki1_1_Shot1_1_No, and draws each shot rotated about its own centre. It then tests the shot
' against every enemy whose ch_Jiki1_1_Shot1_1_Stb(j, k) flag is set, and on a hit it draws
' sparks, retires the shot and clears that flag. MoveJiki1_1_Stb1_1_Shot1_1 reads the same flag to
' spawn up to eight debris pieces per shot and enemy pair. InitJiki1_1_Stb1_1_Shot1_1 must run
' first so that every debris slot starts inactive.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
#Region "Jiki1_1Shot1_1"
    ''' <summary>
    ''' Runs once per shot slot and does both drawing and game logic, because a shot found
    ''' overlapping a flagged enemy is deactivated here. CanvasWork must be a bitmap that
    ''' Graphics.FromImage accepts, since the method opens one Graphics on it for the whole call and
    ''' a further one for each rotated draw.
    ''' </summary>
    Public Sub DisplayJiki1_1Shot1_1(ByVal CanvasWork As Bitmap)
        ' gWork never gets a transform, so anything drawn through it lands at plain screen
        ' coordinates no matter which way the shot points.
        Using gWork As Graphics = Graphics.FromImage(CanvasWork)

        Dim j As Integer
        Dim k As Integer

        ' The loop covers slots 0 through ch_Jiki1_1_Shot1_1_MAX inclusive. If m_Jiki_No is not 1,
        ' 2 or 3, no sprite is drawn, but the enemy hit check further down still runs for each
        ' active slot.
        For j = 0 To ch_Jiki1_1_Shot1_1_MAX
            If ch_Jiki1_1_Shot1_1_Active(j) = 1 Then

                If m_Jiki_No = 1 Then

                    Dim myMatrix1_1 As New System.Drawing.Drawing2D.Matrix
                    ' Dr is in radians and is turned into degrees, plus a quarter turn, about the
                    ' shot's rounded centre. For example, Dr = -π/2 gives 90 - 90 = 0 degrees, so
                    ' the sprite is drawn unrotated, and Dr = 0 gives a 90 degree turn.
                    myMatrix1_1.RotateAt(90 + ch_Jiki1_1_Shot1_1_Dr(j) * 180.0 / Math.PI, New Point(CInt(ch_Jiki1_1_Shot1_1_Px(j)), CInt(ch_Jiki1_1_Shot1_1_Py(j))))
                    ' Each shot gets its own Graphics, so its rotation cannot leak into gWork or
                    ' into the next shot's draw.
                    Dim g1_1 As Graphics = Graphics.FromImage(CanvasWork)
                    g1_1.Transform = myMatrix1_1
                    ' Shot type 1, 4 or 7 selects the first sprite set, 2 or 5 the second, and 3
                    ' or 6 the third. Any other value draws no sprite and leaves the Stf flag set,
                    ' because only these branches clear it.
                    If (ch_Jiki1_1_Shot1_1_No = 1 Or ch_Jiki1_1_Shot1_1_No = 4 Or ch_Jiki1_1_Shot1_1_No = 7) Then
                        ' The slot index picks the sprite size. Slots 0 to 19 are 42x48, drawn at
                        ' Px-21, Py-24 so the image is centred on the pivot. Slots 20 to 99
                        ' are 26x40, and slots 100 up to MAX are 10x40.
                        If j >= 0 And j <= 19 Then g1_1.DrawImage(PicJ1_Shot0_0.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 21), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 24), 42, 48)
                        If j >= 20 And j <= 99 Then g1_1.DrawImage(PicJ1_Shot0_1.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 13), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 20), 26, 40)
                        If j >= 100 And j <= ch_Jiki1_1_Shot1_1_MAX Then g1_1.DrawImage(PicJ1_Shot0_2.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 20), 10, 40)
                        ' The flash goes through gWork, which has no transform, so it stays upright
                        ' at the ship's position rather than the shot's. Clearing Stf straight
                        ' after means it shows for a single frame only.
                        If ch_Jiki1_1_Shot1_1_Stf(j) = 1 Then
                            gWork.DrawImage(PicJ1_Shot0_0_Stf00.Image, ch_Jiki1_1_Px - 20, ch_Jiki1_1_Py - 40, 90, 52)
                            ch_Jiki1_1_Shot1_1_Stf(j) = 0
                        End If
                    End If
                    If ch_Jiki1_1_Shot1_1_No = 2 Or ch_Jiki1_1_Shot1_1_No = 5 Then
                        If j >= 0 And j <= 19 Then g1_1.DrawImage(PicJ1_Shot1_0.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 21), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 24), 42, 48)
                        If j >= 20 And j <= 99 Then g1_1.DrawImage(PicJ1_Shot1_1.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 13), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 20), 26, 40)
                        If j >= 100 And j <= ch_Jiki1_1_Shot1_1_MAX Then g1_1.DrawImage(PicJ1_Shot1_2.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 20), 10, 40)
                        If ch_Jiki1_1_Shot1_1_Stf(j) = 1 Then
                            gWork.DrawImage(PicJ1_Shot1_0_Stf00.Image, ch_Jiki1_1_Px - 20, ch_Jiki1_1_Py - 40, 90, 52)
                            ch_Jiki1_1_Shot1_1_Stf(j) = 0
                        End If
                    End If
                    If ch_Jiki1_1_Shot1_1_No = 3 Or ch_Jiki1_1_Shot1_1_No = 6 Then
                        If j >= 0 And j <= 19 Then g1_1.DrawImage(PicJ1_Shot2_0.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 21), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 24), 42, 48)
                        If j >= 20 And j <= 99 Then g1_1.DrawImage(PicJ1_Shot2_1.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 13), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 20), 26, 40)
                        If j >= 100 And j <= ch_Jiki1_1_Shot1_1_MAX Then g1_1.DrawImage(PicJ1_Shot2_2.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 20), 10, 40)
                        If ch_Jiki1_1_Shot1_1_Stf(j) = 1 Then
                            gWork.DrawImage(PicJ1_Shot2_0_Stf00.Image, ch_Jiki1_1_Px - 20, ch_Jiki1_1_Py - 40, 90, 52)
                            ch_Jiki1_1_Shot1_1_Stf(j) = 0
                        End If
                    End If
                    ' This Graphics and its matrix are made anew for every active shot, so they
                    ' are released here before the loop moves on.
                    g1_1.Dispose()
                    myMatrix1_1.Dispose()


                End If

                ' Ship 2 has only two size classes. Slots 0 to 19 use a 36x48 sprite at Px-18,
                ' Py-24, and slots 20 up to MAX use an 18x38 sprite at Px-9, Py-19, both centred
                ' on the rotation pivot.
                If m_Jiki_No = 2 Then

                    Dim myMatrix2_1 As New System.Drawing.Drawing2D.Matrix
                    myMatrix2_1.RotateAt(90 + ch_Jiki1_1_Shot1_1_Dr(j) * 180.0 / Math.PI, New Point(CInt(ch_Jiki1_1_Shot1_1_Px(j)), CInt(ch_Jiki1_1_Shot1_1_Py(j))))
                    Dim g2_1 As Graphics = Graphics.FromImage(CanvasWork)
                    g2_1.Transform = myMatrix2_1
                    If (ch_Jiki1_1_Shot1_1_No = 1 Or ch_Jiki1_1_Shot1_1_No = 4 Or ch_Jiki1_1_Shot1_1_No = 7) Then
                        If j >= 0 And j <= 19 Then
                            g2_1.DrawImage(PicJ2_Shot0_0.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 18), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 24), 36, 48)
                            g2_1.DrawImage(PicJ2_Shot0_0.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 18), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 24), 36, 48)
                        End If
                        If j >= 20 And j <= ch_Jiki1_1_Shot1_1_MAX Then g2_1.DrawImage(PicJ2_Shot0_1.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 9), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 19), 18, 38)
                        ' The flash is drawn at option positions 0 and 1 and at the ship. For each
                        ' option, a left edge of Px-19 with width 38 centres the image on the
                        ' option's x. A top of Py-52 with height 50 ends the image 2 pixels above
                        ' the option's y.
                        If ch_Jiki1_1_Shot1_1_Stf(j) = 1 Then
                            gWork.DrawImage(PicJ2_Shot0_1_Stf00.Image, ch_Jiki1_1_Op1_1_Px(0) - 19, ch_Jiki1_1_Op1_1_Py(0) - 52, 38, 50)
                            gWork.DrawImage(PicJ2_Shot0_1_Stf00.Image, ch_Jiki1_1_Op1_1_Px(1) - 19, ch_Jiki1_1_Op1_1_Py(1) - 52, 38, 50)
                            gWork.DrawImage(PicJ2_Shot0_0_Stf00.Image, ch_Jiki1_1_Px - 8, ch_Jiki1_1_Py - 30, 66, 46)
                            ch_Jiki1_1_Shot1_1_Stf(j) = 0
                        End If
                    End If
                    If ch_Jiki1_1_Shot1_1_No = 2 Or ch_Jiki1_1_Shot1_1_No = 5 Then
                        If j >= 0 And j <= 19 Then
                            g2_1.DrawImage(PicJ2_Shot1_0.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 18), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 24), 36, 48)
                            g2_1.DrawImage(PicJ2_Shot1_0.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 18), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 24), 36, 48)
                        End If
                        If j >= 20 And j <= ch_Jiki1_1_Shot1_1_MAX Then g2_1.DrawImage(PicJ2_Shot1_1.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 9), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 19), 18, 38)
                        If ch_Jiki1_1_Shot1_1_Stf(j) = 1 Then
                            gWork.DrawImage(PicJ2_Shot1_1_Stf00.Image, ch_Jiki1_1_Op1_1_Px(0) - 19, ch_Jiki1_1_Op1_1_Py(0) - 52, 38, 50)
                            gWork.DrawImage(PicJ2_Shot1_1_Stf00.Image, ch_Jiki1_1_Op1_1_Px(1) - 19, ch_Jiki1_1_Op1_1_Py(1) - 52, 38, 50)
                            gWork.DrawImage(PicJ2_Shot1_0_Stf00.Image, ch_Jiki1_1_Px - 8, ch_Jiki1_1_Py - 30, 66, 46)
                            ch_Jiki1_1_Shot1_1_Stf(j) = 0
                        End If
                    End If
                    If ch_Jiki1_1_Shot1_1_No = 3 Or ch_Jiki1_1_Shot1_1_No = 6 Then
                        If j >= 0 And j <= 19 Then
                            g2_1.DrawImage(PicJ2_Shot2_0.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 18), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 24), 36, 48)
                            g2_1.DrawImage(PicJ2_Shot2_0.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 18), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 24), 36, 48)
                        End If
                        If j >= 20 And j <= ch_Jiki1_1_Shot1_1_MAX Then g2_1.DrawImage(PicJ2_Shot2_1.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 9), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 19), 18, 38)
                        If ch_Jiki1_1_Shot1_1_Stf(j) = 1 Then
                            gWork.DrawImage(PicJ2_Shot2_1_Stf00.Image, ch_Jiki1_1_Op1_1_Px(0) - 19, ch_Jiki1_1_Op1_1_Py(0) - 52, 38, 50)
                            gWork.DrawImage(PicJ2_Shot2_1_Stf00.Image, ch_Jiki1_1_Op1_1_Px(1) - 19, ch_Jiki1_1_Op1_1_Py(1) - 52, 38, 50)
                            gWork.DrawImage(PicJ2_Shot2_0_Stf00.Image, ch_Jiki1_1_Px - 8, ch_Jiki1_1_Py - 30, 66, 46)
                            ch_Jiki1_1_Shot1_1_Stf(j) = 0
                        End If
                    End If
                    g2_1.Dispose()
                    myMatrix2_1.Dispose()

                End If

                ' Ship 3 follows the same pattern as ship 1, but its flashes come from four
                ' options instead of two.
                If m_Jiki_No = 3 Then

                    Dim myMatrix3_1 As New System.Drawing.Drawing2D.Matrix
                    myMatrix3_1.RotateAt(90 + ch_Jiki1_1_Shot1_1_Dr(j) * 180.0 / Math.PI, New Point(CInt(ch_Jiki1_1_Shot1_1_Px(j)), CInt(ch_Jiki1_1_Shot1_1_Py(j))))
                    Dim g3_1 As Graphics = Graphics.FromImage(CanvasWork)
                    g3_1.Transform = myMatrix3_1
                    If (ch_Jiki1_1_Shot1_1_No = 1 Or ch_Jiki1_1_Shot1_1_No = 4 Or ch_Jiki1_1_Shot1_1_No = 7) Then
                        ' For ship 3, slots 0 to 19 and 60 to 99 use
                        ' the 20x42 sprite. Slots 20 to 59 and 100 up to MAX use the 8x42 sprite.
                        If j >= 0 And j <= 19 Then g3_1.DrawImage(PicJ3_Shot0_1.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 10), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 21), 20, 42)
                        If j >= 20 And j <= 59 Then g3_1.DrawImage(PicJ3_Shot0_2.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 4), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 21), 8, 42)
                        If j >= 60 And j <= 99 Then g3_1.DrawImage(PicJ3_Shot0_1.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 10), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 21), 20, 42)
                        If j >= 100 And j <= ch_Jiki1_1_Shot1_1_MAX Then g3_1.DrawImage(PicJ3_Shot0_2.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 4), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 21), 8, 42)
                        ' Option indices 0 to 3 are read here, so the option position arrays must
                        ' hold at least four entries whenever ship 3 fires.
                        If ch_Jiki1_1_Shot1_1_Stf(j) = 1 Then
                            gWork.DrawImage(PicJ3_Shot0_1_Stf00.Image, ch_Jiki1_1_Op1_1_Px(0) - 17, ch_Jiki1_1_Op1_1_Py(0) - 62, 34, 52)
                            gWork.DrawImage(PicJ3_Shot0_1_Stf00.Image, ch_Jiki1_1_Op1_1_Px(1) - 17, ch_Jiki1_1_Op1_1_Py(1) - 62, 34, 52)
                            gWork.DrawImage(PicJ3_Shot0_1_Stf00.Image, ch_Jiki1_1_Op1_1_Px(2) - 17, ch_Jiki1_1_Op1_1_Py(2) - 62, 34, 52)
                            gWork.DrawImage(PicJ3_Shot0_1_Stf00.Image, ch_Jiki1_1_Op1_1_Px(3) - 17, ch_Jiki1_1_Op1_1_Py(3) - 62, 34, 52)
                            gWork.DrawImage(PicJ3_Shot0_0_Stf00.Image, ch_Jiki1_1_Px - 16, ch_Jiki1_1_Py - 38, 82, 54)
                            ch_Jiki1_1_Shot1_1_Stf(j) = 0
                        End If
                    End If
                    If ch_Jiki1_1_Shot1_1_No = 2 Or ch_Jiki1_1_Shot1_1_No = 5 Then
                        If j >= 0 And j <= 19 Then g3_1.DrawImage(PicJ3_Shot1_1.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 10), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 21), 20, 42)
                        If j >= 20 And j <= 59 Then g3_1.DrawImage(PicJ3_Shot1_2.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 4), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 21), 8, 42)
                        If j >= 60 And j <= 99 Then g3_1.DrawImage(PicJ3_Shot1_1.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 10), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 21), 20, 42)
                        If j >= 100 And j <= ch_Jiki1_1_Shot1_1_MAX Then g3_1.DrawImage(PicJ3_Shot1_2.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 4), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 21), 8, 42)
                        If ch_Jiki1_1_Shot1_1_Stf(j) = 1 Then
                            gWork.DrawImage(PicJ3_Shot1_1_Stf00.Image, ch_Jiki1_1_Op1_1_Px(0) - 17, ch_Jiki1_1_Op1_1_Py(0) - 62, 34, 52)
                            gWork.DrawImage(PicJ3_Shot1_1_Stf00.Image, ch_Jiki1_1_Op1_1_Px(1) - 17, ch_Jiki1_1_Op1_1_Py(1) - 62, 34, 52)
                            gWork.DrawImage(PicJ3_Shot1_1_Stf00.Image, ch_Jiki1_1_Op1_1_Px(2) - 17, ch_Jiki1_1_Op1_1_Py(2) - 62, 34, 52)
                            gWork.DrawImage(PicJ3_Shot1_1_Stf00.Image, ch_Jiki1_1_Op1_1_Px(3) - 17, ch_Jiki1_1_Op1_1_Py(3) - 62, 34, 52)
                            gWork.DrawImage(PicJ3_Shot1_0_Stf00.Image, ch_Jiki1_1_Px - 16, ch_Jiki1_1_Py - 38, 82, 54)
                            ch_Jiki1_1_Shot1_1_Stf(j) = 0
                        End If
                    End If
                    If ch_Jiki1_1_Shot1_1_No = 3 Or ch_Jiki1_1_Shot1_1_No = 6 Then
                        If j >= 0 And j <= 19 Then g3_1.DrawImage(PicJ3_Shot2_1.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 10), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 21), 20, 42)
                        If j >= 20 And j <= 59 Then g3_1.DrawImage(PicJ3_Shot2_2.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 4), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 21), 8, 42)
                        If j >= 60 And j <= 99 Then g3_1.DrawImage(PicJ3_Shot2_1.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 10), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 21), 20, 42)
                        If j >= 100 And j <= ch_Jiki1_1_Shot1_1_MAX Then g3_1.DrawImage(PicJ3_Shot2_2.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 4), CInt(ch_Jiki1_1_Shot1_1_Py(j) - 21), 8, 42)
                        If ch_Jiki1_1_Shot1_1_Stf(j) = 1 Then
                            gWork.DrawImage(PicJ3_Shot2_1_Stf00.Image, ch_Jiki1_1_Op1_1_Px(0) - 17, ch_Jiki1_1_Op1_1_Py(0) - 62, 34, 52)
                            gWork.DrawImage(PicJ3_Shot2_1_Stf00.Image, ch_Jiki1_1_Op1_1_Px(1) - 17, ch_Jiki1_1_Op1_1_Py(1) - 62, 34, 52)
                            gWork.DrawImage(PicJ3_Shot2_1_Stf00.Image, ch_Jiki1_1_Op1_1_Px(2) - 17, ch_Jiki1_1_Op1_1_Py(2) - 62, 34, 52)
                            gWork.DrawImage(PicJ3_Shot2_1_Stf00.Image, ch_Jiki1_1_Op1_1_Px(3) - 17, ch_Jiki1_1_Op1_1_Py(3) - 62, 34, 52)
                            gWork.DrawImage(PicJ3_Shot2_0_Stf00.Image, ch_Jiki1_1_Px - 16, ch_Jiki1_1_Py - 38, 82, 54)
                            ch_Jiki1_1_Shot1_1_Stf(j) = 0
                        End If
                    End If
                    g3_1.Dispose()
                    myMatrix3_1.Dispose()

                End If

                ' Every one of the 65 enemy slots is tested against this shot, the same 0 to 64
                ' range that the debris routines walk.
                For k = 0 To 64

                    If ch_Jiki1_1_Shot1_1_Stb(j, k) = 1 Then

                        ' A hit needs the enemy at Py ≥ -120 with BonBon 0, the shot's x within 30
                        ' of the enemy's x, and the shot's y between enemy Py+30 and Py+60. For
                        ' example, an enemy at (100, 200) and a shot at (110, 245) pass: 140 ≥
                        ' 100, 110 ≤ 130, 215 ≥ 200 and 245 ≤ 260.
                        If ch_Teki1_1_Py(k) >= -120 And ch_Teki1_1_BonBon(k) = 0 And ch_Jiki1_1_Shot1_1_Px(j) + 30 >= ch_Teki1_1_Px(k) And ch_Jiki1_1_Shot1_1_Px(j) <= ch_Teki1_1_Px(k) + 30 And ch_Jiki1_1_Shot1_1_Py(j) - 30 >= ch_Teki1_1_Py(k) And ch_Jiki1_1_Shot1_1_Py(j) <= ch_Teki1_1_Py(k) + 60 Then

                            ' The sparks are drawn through the shot's own rotation about the
                            ' shot's centre, so they turn with the shot even though their y comes
                            ' from the enemy.
                            Dim myMatrix1_1 As New System.Drawing.Drawing2D.Matrix
                            myMatrix1_1.RotateAt(90 + ch_Jiki1_1_Shot1_1_Dr(j) * 180.0 / Math.PI, New Point(CInt(ch_Jiki1_1_Shot1_1_Px(j)), CInt(ch_Jiki1_1_Shot1_1_Py(j))))
                            Dim g1_1 As Graphics = Graphics.FromImage(CanvasWork)
                            g1_1.Transform = myMatrix1_1
                            ' With a width of 24, the four sparks are centred at Px-24, Px+24,
                            ' Px-12 and Px+12. The outer pair sits at enemy Py+30 and the inner
                            ' pair at Py+20.
                            g1_1.DrawImage(PicMyshot1ygy.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 24 - 12), ch_Teki1_1_Py(k) + 30, 24, 38)
                            g1_1.DrawImage(PicMyshot1ygy.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) + 24 - 12), ch_Teki1_1_Py(k) + 30, 24, 38)
                            g1_1.DrawImage(PicMyshot1ygy.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) - 12 - 12), ch_Teki1_1_Py(k) + 20, 24, 38)
                            g1_1.DrawImage(PicMyshot1ygy.Image, CInt(ch_Jiki1_1_Shot1_1_Px(j) + 12 - 12), ch_Teki1_1_Py(k) + 20, 24, 38)
                            g1_1.Dispose()
                            myMatrix1_1.Dispose()
                            ' The shot is retired here and the pair flag is cleared. The k loop
                            ' does not recheck Active, so the same shot can still register against
                            ' later enemy slots in this pass. Because Stb(j, k) is now 0, the
                            ' debris routine spawns no more pieces for this pair until the flag is
                            ' set again.
                            ch_Jiki1_1_Shot1_1_Active(j) = 0
                            ch_Jiki1_1_Shot1_1_Stb(j, k) = 0

                        End If
                    End If

                Next k

            End If


        Next j

        End Using
    End Sub

    ''' <summary>
    ''' Puts every debris slot, 65 enemies × (MAX+1) shots × 8 pieces, into its idle state, which
    ''' the spawn test in MoveJiki1_1_Stb1_1_Shot1_1 relies on through Active = 0.
    ''' </summary>
    Public Sub InitJiki1_1_Stb1_1_Shot1_1()

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        For k = 0 To 64
            For j = 0 To ch_Jiki1_1_Shot1_1_MAX
                For i = 0 To 7
                    ' This parking position lies well past the -100 bound used by the move
                    ' routine, so an idle piece is never near the visible area.
                    ch_Jiki1_1_Stb1_1_Shot1_1_Px(k, j, i) = -2550
                    ch_Jiki1_1_Stb1_1_Shot1_1_Py(k, j, i) = -3550
                    ch_Jiki1_1_Stb1_1_Shot1_1_Dx(k, j, i) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Dy(k, j, i) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Active(k, j, i) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(k, j, i) = 0
                Next i
            Next j
        Next k

    End Sub
    ''' <summary>
    ''' Advances debris by one step. A piece is spawned for each idle slot whose shot and enemy pair
    ''' is flagged in ch_Jiki1_1_Shot1_1_Stb, then moved, then parked again once it leaves the
    ''' extended play area.
    ''' </summary>
    Public Sub MoveJiki1_1_Stb1_1_Shot1_1()


        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        ' The indices run enemy k, then shot j, then piece i. Note that the debris arrays are
        ' indexed (k, j, i) while the pair flag is indexed (j, k).
        For k = 0 To 64

            For j = 0 To ch_Jiki1_1_Shot1_1_MAX

                For i = 0 To 7

                    ' While the pair flag stays 1, every idle piece of the pair is spawned. A
                    ' piece only becomes idle again by leaving the area, which also clears the
                    ' flag, so each of the eight normally spawns once per flag set.
                    If ch_Jiki1_1_Stb1_1_Shot1_1_Active(k, j, i) = 0 And ch_Jiki1_1_Shot1_1_Stb(j, k) = 1 Then
                        ' Pieces start at the enemy's position offset by 15 on both axes.
                        ch_Jiki1_1_Stb1_1_Shot1_1_Px(k, j, i) = ch_Teki1_1_Px(k) + 15
                        ch_Jiki1_1_Stb1_1_Shot1_1_Py(k, j, i) = ch_Teki1_1_Py(k) + 15
                        ' If Next(20) returns 0 to 19, as System.Random does, each velocity
                        ' component falls between -23 and 15. That biases the debris up and to the
                        ' left, and it can be exactly 0.
                        ch_Jiki1_1_Stb1_1_Shot1_1_Dx(k, j, i) = Rnd.Next(20) - Rnd.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_1_Dy(k, j, i) = Rnd.Next(20) - Rnd.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_1_Active(k, j, i) = 1
                        ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(k, j, i) = 0
                    End If

                    ' A piece spawned just above is already moved in this same pass, since this
                    ' test follows the spawn.
                    If ch_Jiki1_1_Stb1_1_Shot1_1_Active(k, j, i) = 1 Then
                        ch_Jiki1_1_Stb1_1_Shot1_1_Px(k, j, i) += ch_Jiki1_1_Stb1_1_Shot1_1_Dx(k, j, i)
                        ch_Jiki1_1_Stb1_1_Shot1_1_Py(k, j, i) += ch_Jiki1_1_Stb1_1_Shot1_1_Dy(k, j, i)
                        ' The zero check runs after the move, so a piece spawned with Dx or Dy of
                        ' 0 stays still on that axis for one step and then travels at -20 per step
                        ' from then on.
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Dx(k, j, i) = 0 Then ch_Jiki1_1_Stb1_1_Shot1_1_Dx(k, j, i) = -20
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Dy(k, j, i) = 0 Then ch_Jiki1_1_Stb1_1_Shot1_1_Dy(k, j, i) = -20
                        ' The bounds are the WG1366 by HG768 area widened by 100 on every side.
                        ' For example, with a Dx of -23, a piece spawned at x = 115 is parked
                        ' after 10 steps, when x reaches -115.
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Px(k, j, i) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_1_Px(k, j, i) >= WG1366 + 100 Or ch_Jiki1_1_Stb1_1_Shot1_1_Py(k, j, i) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_1_Py(k, j, i) >= HG768 + 100 Then
                            ch_Jiki1_1_Stb1_1_Shot1_1_Px(k, j, i) = -2550
                            ch_Jiki1_1_Stb1_1_Shot1_1_Py(k, j, i) = -3550
                            ' The first piece of a pair to leave clears the pair flag. Pieces
                            ' still in flight keep moving, but idle slots for that pair stop
                            ' respawning until the flag is set again.
                            ch_Jiki1_1_Shot1_1_Stb(j, k) = 0
                            ch_Jiki1_1_Stb1_1_Shot1_1_Active(k, j, i) = 0
                        End If

                    End If

                Next i

            Next j

        Next k

    End Sub

#End Region

End Class
