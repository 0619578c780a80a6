' Draws every active bullet of one bullet table onto a work bitmap, and resets the state of a
' second table. Both tables are parallel two-dimensional arrays indexed by a row i and a slot j.
' In them, an active value of 1 marks a live slot, x and y hold its centre, and dr holds its
' heading in radians. The draw routine reads m_Back_No to decide which rows are walked and which
' sprite each row uses, and it turns each sprite about its own centre by dr. The init routine
' writes only the C_V2 arrays: it places all 65 by 40 slots at x = FieldWidth + 2550, zeroes their
' other values and counters, and clears their active flags, leaving the R_V1 arrays that the draw
' routine reads untouched.
Option Strict On

Imports System.Drawing.Drawing2D
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the rows listed for the current m_Back_No are visited, always with slots 0 to 19, so a
    ''' live bullet in any other row or in a slot past 19 is not drawn here. An m_Back_No outside 1
    ''' to 4 draws nothing. The bitmap is changed in place and nothing is returned.
    ''' </summary>
    Sub DrawTeki1_1_Hou_R_V1_Val0_0_0(CanvasWork As Bitmap)
        ' Stage 1 splits rows 38 to 47 into three sprite groups: 38-41, 42-44 and 45-47.
        If (m_Back_No = 1) Then
            For i = 38 To 47
                For j = 0 To 19
                    ' Only a value of exactly 1 counts as live; 0 or any other value skips the
                    ' slot before any matrix or Graphics is created.
                    If (ch_Teki1_1_Hou_R_V1_Val0_0_0_active(i, j) = 1) Then
                        Dim WorkMatrix2 As New Matrix
                        ' -1.570796326794897 is -PI/2, so the first term is -90 degrees and the
                        ' angle becomes dr in degrees minus 90, rounded by CInt to a whole degree
                        ' with ties to even. For example, dr = PI gives 180 - 90 = 90, and dr = 0
                        ' gives -90. The pivot is the bullet centre rounded to a Point, so the
                        ' sprite turns in place rather than about the bitmap origin.
                        WorkMatrix2.RotateAt(CInt(-1.570796326794897 * (180 / PI) + ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j))))
                        ' A fresh Graphics per bullet keeps each rotation local to that bullet, so
                        ' one bullet's transform never carries over to the next draw.
                        Dim e2 As Graphics = Graphics.FromImage(CanvasWork)
                        e2.Transform = WorkMatrix2
                        If (i >= 38 And i <= 41) Then
                            ' The destination corner is the centre minus half the sprite size, so
                            ' the image is centred on (x, y). For x = 100.5 and y = 50 the corner
                            ' is CInt(88.5) = 88 (ties to even) and 34, with size 24 by 32. The
                            ' source rectangle takes the 24 by 32 area at the top left of the
                            ' image.
                            e2.DrawImage(PicSt1_Sfs5_0_Hou00_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j) - 12.0), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j) - 16.0)), New Size(24, 32)), New Rectangle(New Point(0, 0), New Size(24, 32)), GraphicsUnit.Pixel)
                        End If
                        If (i >= 42 And i <= 44) Then
                            e2.DrawImage(PicSt1_Sfs6_0_Hou00_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j) - 10.0), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j) - 20.0)), New Size(20, 40)), New Rectangle(New Point(0, 0), New Size(20, 40)), GraphicsUnit.Pixel)
                        End If
                        If (i >= 45 And i <= 47) Then
                            e2.DrawImage(PicSt1_Sfs7_0_Hou00_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j) - 12.0), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j) - 21.0)), New Size(24, 42)), New Rectangle(New Point(0, 0), New Size(20, 40)), GraphicsUnit.Pixel)
                        End If
                        ' Both objects are disposed on every pass; otherwise each drawn bullet
                        ' would leave one Graphics and one Matrix waiting for the finalizer on
                        ' every call.
                        e2.Dispose()
                        WorkMatrix2.Dispose()
                    End If
                Next
            Next
        End If

        ' Stage 2 draws three separate row groups, 30-33, 39-43 and row 56, each with its own
        ' sprite. They are drawn in that order, so later groups paint over earlier ones where they
        ' overlap.
        If (m_Back_No = 2) Then

            For i = 30 To 33
                For j = 0 To 19
                    If (ch_Teki1_1_Hou_R_V1_Val0_0_0_active(i, j) = 1) Then
                        Dim WorkMatrix2 As New Matrix
                        WorkMatrix2.RotateAt(CInt(-1.570796326794897 * (180 / PI) + ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j))))
                        Dim e2 As Graphics = Graphics.FromImage(CanvasWork)
                        e2.Transform = WorkMatrix2
                        If (i >= 30 And i <= 33) Then
                            e2.DrawImage(PicSt2_Sfs1_6_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j) - 15.0), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j) - 20.0)), New Size(30, 40)), New Rectangle(New Point(0, 0), New Size(30, 40)), GraphicsUnit.Pixel)
                        End If
                        e2.Dispose()
                        WorkMatrix2.Dispose()
                    End If
                Next
            Next

            For i = 39 To 43
                For j = 0 To 19
                    If (ch_Teki1_1_Hou_R_V1_Val0_0_0_active(i, j) = 1) Then
                        Dim WorkMatrix2 As New Matrix
                        WorkMatrix2.RotateAt(CInt(-1.570796326794897 * (180 / PI) + ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j))))
                        Dim e2 As Graphics = Graphics.FromImage(CanvasWork)
                        e2.Transform = WorkMatrix2
                        If (i >= 39 And i <= 43) Then
                            e2.DrawImage(PicSt2_Sfs2_11_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j) - 13.0), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j) - 23.0)), New Size(26, 46)), New Rectangle(New Point(0, 0), New Size(26, 46)), GraphicsUnit.Pixel)
                        End If
                        e2.Dispose()
                        WorkMatrix2.Dispose()
                    End If
                Next
            Next

            ' This loop covers only row 56, and its sprite is drawn with no extra row test.
            For i = 56 To 56
                For j = 0 To 19
                    If (ch_Teki1_1_Hou_R_V1_Val0_0_0_active(i, j) = 1) Then
                        Dim WorkMatrix2 As New Matrix
                        WorkMatrix2.RotateAt(CInt(-1.570796326794897 * (180 / PI) + ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j))))
                        Dim e2 As Graphics = Graphics.FromImage(CanvasWork)
                        e2.Transform = WorkMatrix2
                        e2.DrawImage(PicSt2_Fbs0_15_Hou00_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j) - 15.0), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j) - 21.0)), New Size(30, 42)), New Rectangle(New Point(0, 0), New Size(30, 42)), GraphicsUnit.Pixel)
                        e2.Dispose()
                        WorkMatrix2.Dispose()
                    End If
                Next
            Next

        End If

        ' Stage 3 draws rows 44-46 with one sprite, then rows 53-56, where row 53, the pair 54-55
        ' and row 56 each pick a different image.
        If (m_Back_No = 3) Then
            For i = 44 To 46
                For j = 0 To 19
                    If (ch_Teki1_1_Hou_R_V1_Val0_0_0_active(i, j) = 1) Then
                        Dim WorkMatrix2 As New Matrix
                        WorkMatrix2.RotateAt(CInt(-1.570796326794897 * (180 / PI) + ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j))))
                        Dim e2 As Graphics = Graphics.FromImage(CanvasWork)
                        e2.Transform = WorkMatrix2
                        If (i >= 44 And i <= 46) Then
                            e2.DrawImage(PicSt3_Sfs2_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j) - 14.0), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j) - 22.0)), New Size(28, 44)), New Rectangle(New Point(0, 0), New Size(28, 44)), GraphicsUnit.Pixel)
                        End If
                        e2.Dispose()
                        WorkMatrix2.Dispose()
                    End If
                Next
            Next

            For i = 53 To 56
                For j = 0 To 19
                    If (ch_Teki1_1_Hou_R_V1_Val0_0_0_active(i, j) = 1) Then
                        Dim WorkMatrix2 As New Matrix
                        WorkMatrix2.RotateAt(CInt(-1.570796326794897 * (180 / PI) + ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j))))
                        Dim e2 As Graphics = Graphics.FromImage(CanvasWork)
                        e2.Transform = WorkMatrix2
                        ' Rows 53 to 55 share the 26 by 46 size and the 13 and 23 offsets,
                        ' differing only in image. Row 56 below is wider at 34 by 46, so its x
                        ' offset is 17 while y stays 23.
                        If (i = 53) Then
                            e2.DrawImage(PicSt3_Sfs3_7_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j) - 13.0), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j) - 23.0)), New Size(26, 46)), New Rectangle(New Point(0, 0), New Size(26, 46)), GraphicsUnit.Pixel)
                        End If
                        If (i = 54 Or i = 55) Then
                            e2.DrawImage(PicSt3_Sfs3_0_Op0_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j) - 13.0), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j) - 23.0)), New Size(26, 46)), New Rectangle(New Point(0, 0), New Size(26, 46)), GraphicsUnit.Pixel)
                        End If
                        If (i = 56) Then
                            e2.DrawImage(PicSt3_Fbs0_11_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j) - 17.0), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j) - 23.0)), New Size(34, 46)), New Rectangle(New Point(0, 0), New Size(34, 46)), GraphicsUnit.Pixel)
                        End If
                        e2.Dispose()
                        WorkMatrix2.Dispose()
                    End If
                Next
            Next

        End If

        ' Stage 4 walks rows 24 to 37, where rows 24-28 and 29-34 each share one sprite per group
        ' and rows 35, 36 and 37 each have their own larger sprite. It then draws row 56 last.
        If (m_Back_No = 4) Then
            For i = 24 To 37
                For j = 0 To 19
                    If (ch_Teki1_1_Hou_R_V1_Val0_0_0_active(i, j) = 1) Then
                        Dim WorkMatrix2 As New Matrix
                        WorkMatrix2.RotateAt(CInt(-1.570796326794897 * (180 / PI) + ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j))))
                        Dim e2 As Graphics = Graphics.FromImage(CanvasWork)
                        e2.Transform = WorkMatrix2
                        If (i >= 24 And i <= 28) Then
                            e2.DrawImage(PicSt4_Sfs0_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j) - 12.0), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j) - 18.0)), New Size(24, 36)), New Rectangle(New Point(0, 0), New Size(24, 36)), GraphicsUnit.Pixel)
                        End If
                        If (i >= 29 And i <= 34) Then
                            e2.DrawImage(PicSt4_Sfs1_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j) - 17.0), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j) - 32.0)), New Size(34, 64)), New Rectangle(New Point(0, 0), New Size(34, 64)), GraphicsUnit.Pixel)
                        End If
                        If (i = 35) Then
                            ' Each offset pair is half of the destination size, here 23 and 33 for
                            ' 46 by 66. Changing a sprite size therefore needs both offsets
                            ' changed to keep the sprite centred on its pivot.
                            e2.DrawImage(PicSt4_Sfs2_6_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j) - 23.0), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j) - 33.0)), New Size(46, 66)), New Rectangle(New Point(0, 0), New Size(46, 66)), GraphicsUnit.Pixel)
                        End If
                        If (i = 36) Then
                            e2.DrawImage(PicSt4_Sfs3_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j) - 24.0), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j) - 31.0)), New Size(48, 62)), New Rectangle(New Point(0, 0), New Size(48, 62)), GraphicsUnit.Pixel)
                        End If
                        If (i = 37) Then
                            e2.DrawImage(PicSt4_Sfs4_6_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j) - 19.0), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j) - 30.0)), New Size(38, 60)), New Rectangle(New Point(0, 0), New Size(38, 60)), GraphicsUnit.Pixel)
                        End If
                        e2.Dispose()
                        WorkMatrix2.Dispose()
                    End If
                Next
            Next

            ' Row 56 gets the largest stage 4 sprite, 54 by 74, centred with offsets 27 and 37. It
            ' is drawn after rows 24 to 37, so it sits on top of them.
            For i = 56 To 56
                For j = 0 To 19
                    If (ch_Teki1_1_Hou_R_V1_Val0_0_0_active(i, j) = 1) Then
                        Dim WorkMatrix2 As New Matrix
                        WorkMatrix2.RotateAt(CInt(-1.570796326794897 * (180 / PI) + ch_Teki1_1_Hou_R_V1_Val0_0_0_dr(i, j) * 180 / PI), New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j))))
                        Dim e2 As Graphics = Graphics.FromImage(CanvasWork)
                        e2.Transform = WorkMatrix2
                        e2.DrawImage(PicSt4_Fbs0_10_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_x(i, j) - 27.0), CInt(ch_Teki1_1_Hou_R_V1_Val0_0_0_y(i, j) - 37.0)), New Size(54, 74)), New Rectangle(New Point(0, 0), New Size(54, 74)), GraphicsUnit.Pixel)
                        e2.Dispose()
                        WorkMatrix2.Dispose()
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' After this runs, every slot in rows 0 to 64 and slots 0 to 39 has active 0, so a test for 1
    ''' like the one in the draw routine skips it.
    ''' </summary>
    Sub InitTeki1_1_C_V2_Val0_0_0()
        ' The bounds 64 and 39 must stay within the declared array sizes, or the assignments throw
        ' IndexOutOfRangeException.
        For i = 0 To 64
            For j = 0 To 39
                ' Every slot gets the same start x, FieldWidth + 2550. For example, FieldWidth = 100 gives
                ' 2650.
                ch_Teki1_1_C_V2_Val0_0_0_x(i, j) = FieldWidth + 2550
                ' Option Strict On makes / on Integers return a Double, so an odd difference keeps
                ' its half. For example, FieldHeight = 101 gives 45.5, not 45.
                ch_Teki1_1_C_V2_Val0_0_0_y(i, j) = (FieldHeight - 10) / 2
                ' dx, dy, dr and drt are zeroed along with the counters and flags below, so no
                ' value set before the reset survives it.
                ch_Teki1_1_C_V2_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_active(i, j) = 0
            Next
            ' cnt has one entry per row, reset once after all 40 slots of that row are cleared.
            ch_Teki1_1_C_V2_Val0_0_0_cnt(i) = 0
        Next
    End Sub


End Class
