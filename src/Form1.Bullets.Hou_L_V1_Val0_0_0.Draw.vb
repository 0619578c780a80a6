' Draws the active entries of the ch_Teki1_1_Hou_L_V1_Val0_0_0 arrays onto a work bitmap, and
' resets the parallel ch_Teki1_1_Hou_R_V1_Val0_0_0 arrays to an idle state. The arrays are shared
' two-dimensional Form1 fields indexed by row and slot, and they hold position (x, y), angle (dr)
' and an active flag, among other values. The draw routine picks a sprite from the current
' m_Back_No and the entry's row, then stamps it centred on the entry's position and rotated about
' that point. The reset routine writes only the R-family arrays, and nothing in this file writes
' the L-family arrays that the draw routine reads.
Option Strict Off
Option Explicit On


Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The caller passes the bitmap being composed, and this routine draws onto it in place. Each
    ''' drawn entry gets its own Graphics and Matrix, which are disposed right after its single
    ''' DrawImage, so no transform carries over from one entry to the next. Only the rows listed
    ''' under the current m_Back_No are visited. An active entry in any other row draws nothing, and
    ''' so does any m_Back_No outside 1 to 4.
    ''' </summary>
    Public Sub DrawTeki1_1_Hou_L_V1_Val0_0_0(ByVal CanvasWork As Bitmap)

        ' Stage 1 splits rows 38 to 47 into three bands, each with its own sprite: 38-41, 42-44
        ' and 45-47.
        If m_Back_No = 1 Then
            For jjj = 38 To 47
                ' Each row is scanned over slots 0 to 19, the same 20-slot width that the reset
                ' routine below clears for the R family.
                For zzz = 0 To 19
                    ' Only a flag equal to exactly 1 counts as active; 0 or any other value skips
                    ' the entry.
                    If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(jjj, zzz) = 1 Then
                        Dim matrix1 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        ' dr is in radians, and the rotation in degrees is dr × 180/π − 90,
                        ' rounded by CInt to a whole degree; the pivot is the entry's position,
                        ' also rounded. For example, dr = π/2 gives 0 degrees, so the sprite is
                        ' drawn as stored. dr = 0.5 gives 28.65 − 90 = −61.35, which is drawn at
                        ' −61 degrees.
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(jjj, zzz) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz)), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz))))
                        ' A new Graphics is created on the canvas for every entry, so the
                        ' transform set next affects only this one sprite.
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix1
                        If jjj >= 38 And jjj <= 41 Then
                            ' The destination is offset by half the sprite size so the 24×32 image
                            ' is centred on (x, y), the same point the rotation pivots about. For
                            ' x = 100 and y = 50, the top-left corner is (88, 34). The source and
                            ' destination sizes match, so the sprite is copied at 1:1 scale before
                            ' rotation.
                            g.DrawImage(Me.PicSt1_Sfs5_0_Hou00_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz) - 12), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz) - 16)), New Size(24, 32)), New Rectangle(New Point(0, 0), New Size(24, 32)), GraphicsUnit.Pixel)
                        End If

                        ' Rows 42-44 use a 20×40 sprite, centred with offsets of 10 and 20.
                        If jjj >= 42 And jjj <= 44 Then
                            g.DrawImage(Me.PicSt1_Sfs6_0_Hou00_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz) - 10), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz) - 20)), New Size(20, 40)), New Rectangle(New Point(0, 0), New Size(20, 40)), GraphicsUnit.Pixel)
                        End If

                        If jjj >= 45 And jjj <= 47 Then
                            g.DrawImage(Me.PicSt1_Sfs7_0_Hou00_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz) - 12), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz) - 21)), New Size(24, 42)), New Rectangle(New Point(0, 0), New Size(20, 40)), GraphicsUnit.Pixel)
                        End If
                        ' Disposing both objects for each entry releases their GDI+ resources.
                        ' Without this, one Graphics and one Matrix would pile up for every drawn
                        ' entry on every call.
                        g.Dispose()
                        matrix1.Dispose()
                    End If
                Next
            Next
        End If


        ' Stage 2 draws three row groups in turn: 30-33, then 39-43, then row 56 alone. Where
        ' sprites overlap, later groups are painted over earlier ones.
        If m_Back_No = 2 Then

            For jjj = 30 To 33
                For zzz = 0 To 19
                    If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(jjj, zzz) = 1 Then
                        Dim matrix1 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(jjj, zzz) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz)), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix1

                        If jjj >= 30 And jjj <= 33 Then
                            g.DrawImage(Me.PicSt2_Sfs1_6_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz) - 15), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz) - 20)), New Size(30, 40)), New Rectangle(New Point(0, 0), New Size(30, 40)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        matrix1.Dispose()

                    End If
                Next
            Next


            ' Rows 39-43 use a 26×46 sprite, centred with offsets of 13 and 23.
            For jjj = 39 To 43
                For zzz = 0 To 19
                    If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(jjj, zzz) = 1 Then
                        Dim matrix1 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(jjj, zzz) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz)), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix1

                        If jjj >= 39 And jjj <= 43 Then
                            g.DrawImage(Me.PicSt2_Sfs2_11_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz) - 13), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz) - 23)), New Size(26, 46)), New Rectangle(New Point(0, 0), New Size(26, 46)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        matrix1.Dispose()

                    End If
                Next
            Next

            ' Row 56 has no band test, so every active slot in it gets the 30×42 sprite, centred
            ' at (x − 15, y − 21).
            For jjj = 56 To 56
                For zzz = 0 To 19
                    If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(jjj, zzz) = 1 Then
                        Dim matrix1 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(jjj, zzz) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz)), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix1

                        g.DrawImage(Me.PicSt2_Fbs0_15_Hou00_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz) - 15), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz) - 21)), New Size(30, 42)), New Rectangle(New Point(0, 0), New Size(30, 42)), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix1.Dispose()
                    End If
                Next
            Next

        End If

        ' Stage 3 first draws rows 44-46 with a single 28×44 sprite, then draws rows 53-56, where
        ' the sprite depends on the exact row.
        If m_Back_No = 3 Then

            For jjj = 44 To 46
                For zzz = 0 To 19
                    If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(jjj, zzz) = 1 Then
                        Dim matrix1 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(jjj, zzz) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz)), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix1

                        If jjj >= 44 And jjj <= 46 Then
                            g.DrawImage(Me.PicSt3_Sfs2_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz) - 14), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz) - 22)), New Size(28, 44)), New Rectangle(New Point(0, 0), New Size(28, 44)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        matrix1.Dispose()

                    End If
                Next
            Next


            ' Row 53, rows 54-55 and row 56 each take a different image. All three are 46 pixels
            ' tall, but row 56's image is 34 wide instead of 26, so its x offset is 17 rather than
            ' 13.
            For jjj = 53 To 56
                For zzz = 0 To 19
                    If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(jjj, zzz) = 1 Then
                        Dim matrix1 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(jjj, zzz) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz)), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix1

                        If jjj = 53 Then
                            g.DrawImage(Me.PicSt3_Sfs3_7_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz) - 13), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz) - 23)), New Size(26, 46)), New Rectangle(New Point(0, 0), New Size(26, 46)), GraphicsUnit.Pixel)

                        End If

                        If jjj = 54 Or jjj = 55 Then
                            g.DrawImage(Me.PicSt3_Sfs3_0_Op0_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz) - 13), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz) - 23)), New Size(26, 46)), New Rectangle(New Point(0, 0), New Size(26, 46)), GraphicsUnit.Pixel)
                        End If

                        If jjj = 56 Then
                            g.DrawImage(Me.PicSt3_Fbs0_11_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz) - 17), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz) - 23)), New Size(34, 46)), New Rectangle(New Point(0, 0), New Size(34, 46)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        matrix1.Dispose()

                    End If
                Next
            Next

        End If


        ' Stage 4 draws rows 24-28 and 29-34 as bands, then rows 35, 36, 37 and 56 each on their
        ' own. Each group has a different sprite size, and each destination is centred by
        ' subtracting half the width and half the height.
        If m_Back_No = 4 Then

            For jjj = 24 To 28
                For zzz = 0 To 19
                    If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(jjj, zzz) = 1 Then
                        Dim matrix1 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(jjj, zzz) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz)), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix1

                        If jjj >= 24 And jjj <= 28 Then
                            g.DrawImage(Me.PicSt4_Sfs0_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz) - 12), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz) - 18)), New Size(24, 36)), New Rectangle(New Point(0, 0), New Size(24, 36)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        matrix1.Dispose()

                    End If
                Next
            Next

            ' Rows 29-34 use a 34×64 sprite, centred with offsets of 17 and 32.
            For jjj = 29 To 34
                For zzz = 0 To 19
                    If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(jjj, zzz) = 1 Then
                        Dim matrix1 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(jjj, zzz) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz)), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix1

                        If jjj >= 29 And jjj <= 34 Then
                            g.DrawImage(Me.PicSt4_Sfs1_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz) - 17), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz) - 32)), New Size(34, 64)), New Rectangle(New Point(0, 0), New Size(34, 64)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        matrix1.Dispose()

                    End If
                Next
            Next

            ' Row 35 gets a 46×66 sprite, drawn at (x − 23, y − 33).
            For jjj = 35 To 35
                For zzz = 0 To 19
                    If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(jjj, zzz) = 1 Then
                        Dim matrix1 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(jjj, zzz) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz)), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix1

                        If jjj = 35 Then
                            g.DrawImage(Me.PicSt4_Sfs2_6_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz) - 23), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz) - 33)), New Size(46, 66)), New Rectangle(New Point(0, 0), New Size(46, 66)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        matrix1.Dispose()

                    End If
                Next
            Next

            For jjj = 36 To 36
                For zzz = 0 To 19
                    If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(jjj, zzz) = 1 Then
                        Dim matrix1 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(jjj, zzz) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz)), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix1

                        If jjj = 36 Then
                            g.DrawImage(Me.PicSt4_Sfs3_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz) - 24), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz) - 31)), New Size(48, 62)), New Rectangle(New Point(0, 0), New Size(48, 62)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        matrix1.Dispose()

                    End If
                Next
            Next

            For jjj = 37 To 37
                For zzz = 0 To 19
                    If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(jjj, zzz) = 1 Then
                        Dim matrix1 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(jjj, zzz) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz)), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix1

                        If jjj = 37 Then
                            g.DrawImage(Me.PicSt4_Sfs4_6_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz) - 19), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz) - 30)), New Size(38, 60)), New Rectangle(New Point(0, 0), New Size(38, 60)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        matrix1.Dispose()

                    End If
                Next
            Next


            ' Row 56 is drawn last in this stage, so its 54×74 sprite lies on top of any earlier
            ' stage-4 sprite it overlaps.
            For jjj = 56 To 56
                For zzz = 0 To 19
                    If ch_Teki1_1_Hou_L_V1_Val0_0_0_active(jjj, zzz) = 1 Then
                        Dim matrix1 As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_Hou_L_V1_Val0_0_0_dr(jjj, zzz) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz)), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix1

                        g.DrawImage(Me.PicSt4_Fbs0_10_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_x(jjj, zzz) - 27), CInt(ch_Teki1_1_Hou_L_V1_Val0_0_0_y(jjj, zzz) - 37)), New Size(54, 74)), New Rectangle(New Point(0, 0), New Size(54, 74)), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix1.Dispose()
                    End If
                Next
            Next
        End If

    End Sub
    ''' <summary>
    ''' Returns every R-family slot to an idle state: placed off to the right of the field,
    ''' vertically centred, with zero motion, angle and counters, and an active flag of 0. It covers
    ''' rows 0 to 64 and slots 0 to 19. The arrays must therefore be at least 65 by 20, or these
    ''' writes raise an index-out-of-range exception.
    ''' </summary>
    Public Sub InitTeki1_1_Hou_R_V1_Val0_0_0()
        For i = 0 To 64
            For j = 0 To 19
                ' Every slot starts 2550 to the right of FieldWidth. For example, FieldWidth = 100 gives x =
                ' 2650.
                ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j) = FieldWidth + 2550
                ' VB's "/" divides as floating point, and y is a Double, so a half is kept. For
                ' example, FieldHeight = 105 gives (105 - 10) / 2 = 47.5.
                ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j) = (FieldHeight - 10) / 2
                ' Velocity, angle and drt all start at zero, so a reset slot has no motion or
                ' turning of its own.
                ch_Teki1_1_Hou_R_V1_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_Hou_R_V1_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_Hou_R_V1_Val0_0_0_drt(i, j) = 0
                ' acnt, stf, bonbon and bonbon_cnt are cleared together with the motion values, so
                ' no counter or state value survives from a slot's earlier use.
                ch_Teki1_1_Hou_R_V1_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_Hou_R_V1_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_Hou_R_V1_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_Hou_R_V1_Val0_0_0_bonbon_cnt(i, j) = 0
                ' A flag of 0 marks the slot as free, and any test for active = 1, like the one in
                ' the draw routine, passes over it.
                ch_Teki1_1_Hou_R_V1_Val0_0_0_active(i, j) = 0
            Next j
            ' The per-row count is cleared once per row, after all 20 of that row's slots have
            ' been reset, so the count agrees with a row that has no active slots.
            ch_Teki1_1_Hou_R_V1_Val0_0_0_cnt(i) = 0
        Next i
    End Sub

End Class
